' Generates numeric codes for new database rows by taking the largest existing code inside a
' numeric window and adding one, and reports which fixed 10-million-wide windows of the Resursa
' table still have room. PlajeCoduri builds one clsGetCod per window. clsGetCod runs a MAX query
' through a supplied command, a supplied connection and transaction, or a connection it opens
' itself, and can also merge in the maximum from an in-memory DataTable. Every generated code is
' folded into a shared running maximum through setUltimulCodGenerat; getCodDinHasp continues from
' it once it passes a threshold, and the parameterless SalvareCod overload and Commit pass it on.
' Maintenance routines go through a fixed list of table and code-column pairs to report codes
' between 50 and 100 million and to compare the database maximum with the HASP-derived maximum.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports GarneTo.FormatareControale

''' <summary>
''' Picks a free code window for a table and caches the result in the shared _resursa fields, so the
''' database is queried again only while some window is still undetermined.
''' </summary>
Public Class PlajeCoduri
    Private _tabel As String
    Private _coloanaCod As String
    Private _cmm As SqlCommand

    ''' <summary>
    ''' Window state shared by all instances: -1 means not yet checked, 0 means the window still has
    ''' room, and 1 means its top code is taken. The suffix is the window start in millions, so 900
    ''' is the window starting at 900,000,000.
    ''' </summary>
    Public Shared _resursa50 As Integer = -1
    Public Shared _resursa60 As Integer = -1
    Public Shared _resursa70 As Integer = -1
    Public Shared _resursa80 As Integer = -1
    Public Shared _resursa90 As Integer = -1
    Public Shared _resursa900 As Integer = -1

    ''' <summary>
    ''' The command is kept and reused for all six window queries in determinaPlajeLibere.
    ''' </summary>
    Public Sub New(ByVal tabel As String, ByVal coloanaCod As String, ByRef cmm As SqlCommand)
        _tabel = tabel
        _coloanaCod = coloanaCod
        _cmm = cmm
    End Sub

    Public ReadOnly Property getPlajaLibera As Long
        Get
            Dim plajaLibera As Long
            ' Only the table name "resursa", in any letter case, has windows; any other name falls
            ' through and returns 0.
            Select Case _tabel.ToLower
                Case "resursa"
                    ' A single unchecked window re-runs the check for all six and overwrites every
                    ' cached flag.
                    If _resursa50 = -1 OrElse _resursa60 = -1 OrElse _resursa70 = -1 OrElse _resursa80 = -1 OrElse _resursa90 = -1 OrElse _resursa900 = -1 Then
                        determinaPlajeLibere(_tabel, _coloanaCod)
                    End If
                    ' Windows are tried in ascending order and the first free one wins; e.g. if 50
                    ' and 60 are full and 70 is free, the result is 70000000.
                    If _resursa50 = 0 Then
                        Return 50000000
                    End If
                    If _resursa60 = 0 Then
                        Return 60000000
                    End If
                    If _resursa70 = 0 Then
                        Return 70000000
                    End If
                    If _resursa80 = 0 Then
                        Return 80000000
                    End If
                    If _resursa90 = 0 Then
                        Return 90000000
                    End If
                    If _resursa900 = 0 Then
                        Return 900000000
                    End If
            End Select
            ' Reached when every window is full or the table is not handled; plajaLibera is never
            ' assigned, so the result is then 0.
            Return plajaLibera
        End Get
    End Property

    ''' <summary>
    ''' For each of the six windows, builds a clsGetCod bounded by start and start + 10,000,000 and
    ''' marks the window full only when MAX + 1 equals the upper bound.
    ''' </summary>
    Public Sub determinaPlajeLibere(ByVal tabel As String, ByVal coloanaCod As String)
        Dim plajaOcupata As Long
        Dim interval As Long = 10000000
        Dim gc As clsGetCod
        gc = New clsGetCod(tabel, coloanaCod, _cmm, 50000000, 50000000 + interval)
        plajaOcupata = gc.getCodMax_PlajeCoduri
        ' The query bounds are exclusive, so MAX is at most start + 9,999,999, and MAX + 1 reaches
        ' the upper bound only when that last code exists. Example: a row coded 59,999,999 gives
        ' 60,000,000 and sets the flag to 1, while a highest code of 55,000,000 gives 55,000,001
        ' and leaves it at 0. Gaps lower in the window are not considered.
        If plajaOcupata = 50000000 + interval Then
            _resursa50 = 1
        Else
            _resursa50 = 0
        End If

        gc = New clsGetCod(tabel, coloanaCod, _cmm, 60000000, 60000000 + interval)
        plajaOcupata = gc.getCodMax_PlajeCoduri
        If plajaOcupata = 60000000 + interval Then
            _resursa60 = 1
        Else
            _resursa60 = 0
        End If

        gc = New clsGetCod(tabel, coloanaCod, _cmm, 70000000, 70000000 + interval)
        plajaOcupata = gc.getCodMax_PlajeCoduri
        If plajaOcupata = 70000000 + interval Then
            _resursa70 = 1
        Else
            _resursa70 = 0
        End If

        gc = New clsGetCod(tabel, coloanaCod, _cmm, 80000000, 80000000 + interval)
        plajaOcupata = gc.getCodMax_PlajeCoduri
        If plajaOcupata = 80000000 + interval Then
            _resursa80 = 1
        Else
            _resursa80 = 0
        End If

        gc = New clsGetCod(tabel, coloanaCod, _cmm, 90000000, 90000000 + interval)
        plajaOcupata = gc.getCodMax_PlajeCoduri
        If plajaOcupata = 90000000 + interval Then
            _resursa90 = 1
        Else
            _resursa90 = 0
        End If

        ' This window starts at 900,000,000 and ends at 910,000,000, so it is not adjacent to the
        ' other five.
        gc = New clsGetCod(tabel, coloanaCod, _cmm, 900000000, 900000000 + interval)
        plajaOcupata = gc.getCodMax_PlajeCoduri
        If plajaOcupata = 900000000 + interval Then
            _resursa900 = 1
        Else
            _resursa900 = 0
        End If
    End Sub
End Class

Public Class clsGetCod

    ''' <summary>
    ''' Set when the user answers Cancel in CheckDiferentaCoduri. From then on, that method no
    ''' longer prompts or saves when the HASP value is ahead of the database, for the rest of the
    ''' process.
    ''' </summary>
    Private Shared LucreazaMaiMulti As Boolean = False
    Public Const AfisareButoaneControl As Boolean = False
    ''' <summary>
    ''' Returned by MergePeCodUnic when the HASP is not present.
    ''' </summary>
    Private Const _codUnicEnabled As Boolean = False
    Public Const VersiuneStartCodUnic As Integer = 2147483647
    Dim _cnn As SqlConnection
    Dim _tran As SqlTransaction
    Dim _cmm As SqlCommand
    Dim _tabel As String
    Dim _coloanaCod As String
    Dim _tabelDS As DataTable
    Dim _coloanaCodDS As String
    Dim _filtruDS As String
    ''' <summary>
    ''' Default window bounds. Both queries use them exclusively (strict &gt; and &lt;), and the
    ''' five-argument constructor replaces them.
    ''' </summary>
    Public ValoareMinima As Long = 50000000
    Public ValoareMaxima As Long = 100000000

    ''' <summary>
    ''' Optional SQL predicate appended as raw text with AND to both MAX queries.
    ''' </summary>
    Public ConditieSuplimentaraSQL As String

    ''' <summary>
    ''' Ultimul cod generat care trebuie regenerat in caz de eroare la salvare
    ''' </summary>
    Private Shared _ultimulCodGenerat As Long = valoareInitialaUltimulCodGenerat
    ''' <summary>
    ''' Sentinel for no code generated yet. setUltimulCodGenerat only ever raises the value, so the
    ''' first real code always replaces it.
    ''' </summary>
    Private Const valoareInitialaUltimulCodGenerat As Long = Long.MinValue

    ''' <summary>
    ''' Singleton fetched once when the class is first used and shared by every HASP check.
    ''' </summary>
    Private Shared gUseri As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance

    ''' <summary>
    ''' INITIALIZARE IN CAZUL IN CARE CODUL VA FI GENERAT DE GETCODMAXBD
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal tabel As String, ByVal coloanaCod As String)
        _tabel = tabel
        _coloanaCod = coloanaCod
    End Sub

    ''' <summary>
    ''' INITIALIZARE ALTERNATIVA IN CAZUL IN CARE CODUL VA FI GENERAT DE GETCODMAXBD
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal tabel As String, ByVal coloanaCod As String, ByRef cmm As SqlCommand)
        _tabel = tabel
        _coloanaCod = coloanaCod
        ' With a command supplied, getCodMaxBD skips all connection handling and runs the query
        ' through this command.
        _cmm = cmm
    End Sub

    ''' <summary>
    ''' INITIALIZARE ALTERNATIVA IN CAZUL IN CARE CODUL VA FI GENERAT DE GETCODMAXBD. FOLOSIT IN TRANZACTIE
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal tabel As String, ByVal coloanaCod As String, ByRef cnn As SqlConnection)
        _tabel = tabel
        _coloanaCod = coloanaCod
        ' With only a connection, getCodMaxBD opens it if needed and closes it afterwards only if
        ' it opened it itself.
        _cnn = cnn
    End Sub

    ''' <summary>
    ''' INITIALIZARE ALTERNATIVA IN CAZUL IN CARE CODUL VA FI GENERAT DE GETCODMAXBD. FOLOSIT IN TRANZACTIE
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal tabel As String, ByVal coloanaCod As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        _tabel = tabel
        _coloanaCod = coloanaCod
        _cnn = cnn
        ' The transaction is attached to the command getCodMaxBD creates. Commit needs this
        ' constructor because it calls _tran.Commit directly.
        _tran = tran
    End Sub

    ''' <summary>
    ''' INITIALIZARE ALTERNATIVA IN CAZUL IN CARE CODUL VA FI GENERAT DE GETCODMAXBD. FOLOSIT PENTRU OBIECTUL PLAJACODURI
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal tabel As String, ByVal coloanaCod As String, ByRef cmm As SqlCommand, ByVal valMin As Long, ByVal valMax As Long)
        _tabel = tabel
        _coloanaCod = coloanaCod
        _cmm = cmm
        ' Window bounds set by PlajeCoduri, replacing the 50,000,000 to 100,000,000 defaults.
        Me.ValoareMinima = valMin
        Me.ValoareMaxima = valMax
    End Sub

    ''' <summary>
    ''' INITIALIZARE IN CAZUL IN CARE CODUL VA FI GENERAT DINTR-UN DATATABLE
    ''' </summary>
    Public Sub New(ByVal tabel As String, ByVal coloanaCod As String, ByVal tabelDS As DataTable, ByVal coloanaCodDS As String, ByVal filtruDS As String)
        _tabel = tabel
        _coloanaCod = coloanaCod
        _tabelDS = tabelDS
        _coloanaCodDS = coloanaCodDS
        ' The DataTable is used alongside the database, not instead of it: getCodMax still runs
        ' the SQL query first.
        _filtruDS = filtruDS
    End Sub

    Private Shared ReadOnly Property HaspPrezentLaPornire As Boolean
        Get
            Return gUseri.getPrezentaHASP_laPornire
        End Get
    End Property

    ''' <summary>
    ''' Daca e true se interbloceaza obtinerea codurilor.
    ''' Daca e false se foloseste codul calculat.
    ''' </summary>
    Public Shared ReadOnly Property MergePeCodUnic As Boolean
        Get
            ' Both branches end in False: a present HASP falls through to Return False, and an
            ' absent one returns the constant _codUnicEnabled, which is False.
            If HaspPrezentLaPornire Then
            Else
                Return _codUnicEnabled
                'Fals pentru ca HASP-ul nu e gasit
            End If
            Return False
        End Get
    End Property


    ''' <summary>
    ''' Intoarce codul calculat in getCodMax
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getCod() As Long
        ' The HASP check has no effect; the result always comes from getCodMax.
        If HaspPrezentLaPornire Then
        End If
        Return getCodMax()
    End Function

    ''' <summary>
    ''' Intoarce codul calculat in dataset sau la baza de date
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getCodMax() As Long
        Dim codMaxDB As Long
        codMaxDB = getCodMaxBD()
        ' When a DataTable was supplied, the larger of the two next codes wins; e.g. database
        ' 50,000,120 and table 50,000,130 give 50,000,130. Both calls also update the shared last
        ' code.
        If Not IsNothing(_tabelDS) Then
            Dim codMaxDS As Long
            codMaxDS = getCodDinDataTable()
            codMaxDB = Math.Max(codMaxDS, codMaxDB)
        End If
        Return codMaxDB
    End Function

    Private Function getCodMaxBD() As Long
        Dim linieDeConectareLocala As Boolean
        Dim codMax As Long
        Dim cmd As String
        ' Table, column and bounds are spliced into the SQL text, so they must be valid
        ' identifiers, and both bounds are excluded from the search.
        cmd = "   SELECT MAX(" & _coloanaCod & ") FROM " & _tabel & vbCrLf & _
                "   WHERE " & _coloanaCod & ">" & ValoareMinima.ToString & " AND " & _coloanaCod & "<" & ValoareMaxima.ToString
        If Not String.IsNullOrEmpty(ConditieSuplimentaraSQL) Then
            cmd += vbCrLf & " AND " & ConditieSuplimentaraSQL
        End If
        linieDeConectareLocala = False
        ' A command supplied by the caller is used as is. Otherwise a command is built on the
        ' given connection or a new one, inside the given transaction if there is one.
        If IsNothing(_cmm) Then
            If IsNothing(_cnn) Then
                ' Uses the application's connection string from utilDB when no connection was
                ' supplied.
                _cnn = New SqlConnection(utilDB.dataBaseConnectionString)
            End If
            If Not _cnn.State = ConnectionState.Open Then
                _cnn.Open()
                ' Records that this call opened the connection, so the Finally block closes only a
                ' connection it opened itself. A caller's open connection and its transaction are
                ' left untouched.
                linieDeConectareLocala = True
            End If
            If IsNothing(_tran) Then
                ' The new command is stored in _cmm, so later calls on this instance skip this
                ' block and reuse it.
                _cmm = New SqlCommand(cmd, _cnn)
            Else
                _cmm = New SqlCommand(cmd, _cnn, _tran)
            End If
            _cmm.CommandTimeout = _cnn.ConnectionTimeout
        End If
        Try
            ' ValoareMinima is passed as the fallback for the scalar result, and then one is
            ' added; e.g. a MAX of 50,000,041 gives 50,000,042.
            codMax = Optim.getLongValue(Optim.getLongValue(utilDB.executeScalar(cmd, _cmm), ValoareMinima)) + 1
        Finally
            ' Runs even when the query throws, so a connection opened here is not left open.
            If linieDeConectareLocala Then
                _cnn.Close()
            End If
        End Try
        'FOARTE IMPORTANT!!!
        setUltimulCodGenerat(codMax)
        Return codMax
    End Function

    ''' <summary>
    ''' Intoarce codul calculat la baza de date
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getCodMax_PlajeCoduri() As Long
        Dim codMaxDB As Long
        codMaxDB = getCodMaxBD_PlajeCoduri()
        Return codMaxDB
    End Function

    ''' <summary>
    ''' Same query and connection handling as getCodMaxBD. PlajeCoduri relies on MAX + 1 equalling
    ''' ValoareMaxima only when the window's last code is taken.
    ''' </summary>
    Private Function getCodMaxBD_PlajeCoduri() As Long
        Dim linieDeConectareLocala As Boolean
        Dim codMax As Long
        Dim cmd As String
        cmd = "   SELECT MAX(" & _coloanaCod & ") FROM " & _tabel & vbCrLf & _
                "   WHERE " & _coloanaCod & ">" & ValoareMinima.ToString & " AND " & _coloanaCod & "<" & ValoareMaxima.ToString
        If Not String.IsNullOrEmpty(ConditieSuplimentaraSQL) Then
            cmd += vbCrLf & " AND " & ConditieSuplimentaraSQL
        End If
        linieDeConectareLocala = False
        If IsNothing(_cmm) Then
            If IsNothing(_cnn) Then
                _cnn = New SqlConnection(utilDB.dataBaseConnectionString)
            End If
            If Not _cnn.State = ConnectionState.Open Then
                _cnn.Open()
                linieDeConectareLocala = True
            End If
            If IsNothing(_tran) Then
                _cmm = New SqlCommand(cmd, _cnn)
            Else
                _cmm = New SqlCommand(cmd, _cnn, _tran)
            End If
            _cmm.CommandTimeout = _cnn.ConnectionTimeout
        End If
        Try
            codMax = Optim.getLongValue(Optim.getLongValue(utilDB.executeScalar(cmd, _cmm), ValoareMinima)) + 1
        Finally
            If linieDeConectareLocala Then
                _cnn.Close()
            End If
        End Try
        'FOARTE IMPORTANT!!!
        setUltimulCodGenerat(codMax)
        ' This call has also raised the shared last code, so a window check counts like a
        ' generated code for SalvareCod and getCodDinHasp.
        Return codMax
    End Function

    ''' <summary>
    ''' Fixed map of table name to code column used by the maintenance routines. Dictionary.Add
    ''' throws on a duplicate key, so each table can appear only once.
    ''' </summary>
    Public Shared Function getTabeleCodUnic() As Dictionary(Of String, String)
        Dim Tabele As New Dictionary(Of String, String)
        Tabele.Add("Articole", "codArticol")
        Tabele.Add("Capitole", "codCapitol")
        Tabele.Add("CategoriiIndici", "codCategorie")
        Tabele.Add("GrupUtilaj", "codGrupUtilaj")
        Tabele.Add("GrupResursa", "codGrupResursa")
        Tabele.Add("Indicatoare", "codIndicator")
        Tabele.Add("IndiciRecapitulatii", "CodIndice")
        Tabele.Add("ListaResurse", "codListaResurse")
        Tabele.Add("Manopera", "codManopera")
        Tabele.Add("MaterialOferta", "codMaterialOferta")
        Tabele.Add("MaterialTehnologic", "codMaterial")
        Tabele.Add("NormaCompusa", "codNormaCompusa")
        Tabele.Add("Parteneri", "codPartener")
        Tabele.Add("PretManopera", "codPretManopera")
        Tabele.Add("PretMaterialOferta", "codPretMaterialOferta")
        Tabele.Add("PretTransport", "codPretTransport")
        Tabele.Add("PretUtilaj", "codPretUtilaj")
        Tabele.Add("PretUtilajOferta", "codPretUtilajOferta")
        Tabele.Add("Recapitulatii", "codRecapitulatie")
        Tabele.Add("Resursa", "codResursa")
        Tabele.Add("Structura", "codStructura")
        Tabele.Add("Transport", "codTransport")
        Tabele.Add("Utilaj", "codUtilaj")
        Tabele.Add("UtilajOferta", "codUtilajOferta")
        Tabele.Add("Variante", "codVarianta")
        Return Tabele
    End Function

    'Cod generat din HASP
    Public Shared Function getCodDinHasp(ByVal doarVerificare As Boolean) As Long
        Dim cod As Long
        If HaspPrezentLaPornire Then
            Dim var As Long
            ' Continues from the shared last code only once it reaches 17,000,000,000; e.g.
            ' 17,000,000,005 gives 17,000,000,006. Below that threshold, or when nothing has been
            ' generated yet, the HASP maximum is read afresh.
            If _ultimulCodGenerat = valoareInitialaUltimulCodGenerat Or _ultimulCodGenerat < 17000000000 Then
                var = CLng(gUseri.getCodMAX(New Byte() {}, True))
            Else
                var = _ultimulCodGenerat
            End If
            cod = var + 1
            ' With doarVerificare the value is only computed, so repeated checks return the same
            ' code without advancing the shared maximum.
            If Not doarVerificare Then
                setUltimulCodGenerat(cod)
            End If
            Return cod
        Else
            ' Callers such as CheckDiferentaCoduri let this exception through when the HASP is
            ' absent.
            Throw New Exception("Nu se poate genera codul maxim din hasp daca acesta lipseste")
        End If
    End Function


    ''' <summary>
    ''' Computes the next code from the in-memory DataTable with DataTable.Compute, using the same
    ''' exclusive window plus the optional row filter.
    ''' </summary>
    Public Function getCodDinDataTable() As Long
        Dim cod As Long
        Dim filtru As String = _filtruDS
        ' A non-empty filter is joined with AND after the parenthesised window condition; an empty
        ' one is appended unchanged.
        If Not String.IsNullOrEmpty(_filtruDS) Then
            filtru = " AND " & (_filtruDS)
        End If
        cod = Optim.getLongValue(_tabelDS.Compute("MAX(" & _coloanaCodDS & ")", "(" & _coloanaCodDS & ">" & ValoareMinima & " AND " & _coloanaCodDS & "<" & ValoareMaxima & ") " & filtru), ValoareMinima)
        ' Clamps the result, so a lower result still yields ValoareMinima + 1, e.g. 50,000,001
        ' with the default window.
        If cod < ValoareMinima Then
            cod = ValoareMinima
        End If
        cod = cod + 1
        setUltimulCodGenerat(cod)
        Return cod
    End Function

    ''' <summary>
    ''' Keeps the largest code ever passed in, so a smaller code, such as one from a lower window,
    ''' never lowers it.
    ''' </summary>
    Public Shared Sub setUltimulCodGenerat(ByVal codNou As Long)
        If _ultimulCodGenerat < codNou Then
            _ultimulCodGenerat = codNou
        End If
    End Sub

    Public Shared Function SalvareCod() As Boolean
        Return SalvareCod(_ultimulCodGenerat)
    End Function

    Public Shared Function SalvareCod(ByVal cod As Long) As Boolean
        Return SalvareCod(cod, False)
    End Function

    ''' <summary>
    ''' Every overload ends here and returns False; the HASP check has no effect.
    ''' </summary>
    Public Shared Function SalvareCod(ByVal cod As Long, ByVal fortat As Boolean) As Boolean
        If gUseri.getPrezentaHASP_laPornire Then
        End If
        Return False
    End Function


    ''' <summary>
    ''' Comiteaza tranzactia. Apelarea acestei functii implica existenta unei tranzactii
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Commit() As Boolean
        ' Needs a constructor that supplied a transaction. The commit happens before SalvareCod,
        ' so the saving step cannot undo the committed rows.
        _tran.Commit()
        Return SalvareCod()
    End Function

    ''' <summary>
    ''' Checks every table from getTabeleCodUnic and shows a single message listing the tables that
    ''' hold codes in the range.
    ''' </summary>
    Public Shared Sub getCodIntre50mil_100mil()
        Dim tabele As Dictionary(Of String, String) = getTabeleCodUnic()
        Dim tabeleCuCoduri As String = ""


        For Each tabela As KeyValuePair(Of String, String) In tabele
            Dim rezultat As Boolean = existentaCoduriIntre50mil_100mil(tabela)
            If rezultat Then
                ' Each name gets a leading comma and Substring(1) below removes only the first
                ' one; e.g. Articole and Resursa produce "Articole", a newline, then ",Resursa".
                tabeleCuCoduri += "," + tabela.Key + vbCrLf
            End If
        Next
        If tabeleCuCoduri <> "" Then
            MessageBox.Show("In baza de date, urmatoarele tabele contin coduri intre 50 mil si 100 mil: " & vbCrLf & tabeleCuCoduri.Substring(1), "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show("Nu exista coduri in intervalul 50 mil - 100 mil", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Shared Function existentaCoduriIntre50mil_100mil(ByVal tabela As KeyValuePair(Of String, String)) As Boolean
        ' Both bounds are included here, unlike the exclusive bounds in getCodMaxBD.
        Dim cmdSQLtoate As String = " WHERE " + tabela.Value + " >= 50000000 AND " + tabela.Value + " <= 100000000"
        Dim cmdSQLnrCoduri As String = "SELECT count(" + tabela.Value + ") FROM " + tabela.Key + cmdSQLtoate
        If utilDB.executeScalar(cmdSQLnrCoduri) > 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Reduces the HASP maximum and the largest database code in the same 20,000,000-wide block to
    ''' offsets within that block, compares them, and, when they differ, either asks the user or
    ''' repairs automatically by passing the database value to SalvareCod.
    ''' </summary>
    Public Shared Sub CheckDiferentaCoduri(ByVal reparareAutomata As Boolean)
        Const interval As Long = 20000000

        ' Check-only mode leaves the shared last code unchanged, and subtracting one undoes the +1
        ' that getCodDinHasp adds.
        Dim codMaxDinHASP As Long = clsGetCod.getCodDinHasp(True) - 1
        ' Example: a HASP maximum of 45,000,500 gives an offset of 5,000,500 and a block start
        ' (pad) of 40,000,000.
        Dim codMaxDinHASPInInterval As Long = codMaxDinHASP Mod 20000000
        'Cel mai mare cod din baza de date in intervalul respectiv
        Dim pad As Long = (codMaxDinHASP \ interval) * interval

        Dim codMaxDinDB As Long = 0
        Dim codMaxDinDBInInterval As Long
        Dim cmdSQL As String
        Dim tabeleCodUnaic As Dictionary(Of String, String) = clsGetCod.getTabeleCodUnic()
        Dim tabelaCuMaxim As String = String.Empty
        For Each tabela As KeyValuePair(Of String, String) In tabeleCodUnaic
            ' Each table is searched strictly between pad and pad + interval. Only a strictly
            ' larger offset replaces the current one, so on a tie the first table in dictionary
            ' order is reported.
            cmdSQL = "SELECT MAX(" & tabela.Value & ") FROM " & tabela.Key & " WHERE " & tabela.Value & " > " & pad & " AND " & tabela.Value & " < " & (pad + interval)
            codMaxDinDBInInterval = Optim.getLongValue(utilDB.executeScalar(cmdSQL)) Mod 20000000
            If codMaxDinDB < codMaxDinDBInInterval Then
                codMaxDinDB = codMaxDinDBInInterval
                tabelaCuMaxim = tabela.Key
            End If
        Next
        'Mesaj!!!!
        If codMaxDinHASPInInterval < codMaxDinDB Then
            If reparareAutomata = False Then
                If MessageBox.Show("Am pus-o, codul din BD (" & codMaxDinDB & ") pe tabela " & tabelaCuMaxim & " e mai mare decat codul de pe hasp (" & codMaxDinHASPInInterval & "). " & vbCrLf & "Doriti sa remediem?", "Cam nashpa...", MessageBoxButtons.YesNo, MessageBoxIcon.Error) <> DialogResult.Yes Then
                    Exit Sub
                End If
            End If
            clsGetCod.SalvareCod(pad + codMaxDinDB)
        Else
            ' HASP ahead of the database, and the database has codes in the block; nothing is done
            ' when the database offset is 0.
            If codMaxDinHASPInInterval > codMaxDinDB And codMaxDinDB > 0 Then ' codMaxDinDB>0 inseamna ca daca nu exista rest coduri in baza de date in interval nu avertizam utilizatorul decat la conectare
                If LucreazaMaiMulti = False Then
                    ' Automatic repair saves with fortat set to True without asking.
                    If reparareAutomata = True Then
                        clsGetCod.SalvareCod(pad + codMaxDinDB, True)
                    Else
                        Dim rezultat As DialogResult
                        rezultat = MessageBox.Show("Pe hasp s-a salvat un cod mai mare (" & codMaxDinHASPInInterval & ") decat in baza de date (" & codMaxDinDB & ") pe " & tabelaCuMaxim & "." & vbCrLf & "Doriti sa remediem?" & vbCrLf & "Apasati Cancel daca la baza de date sunt conectate mai multe persoane.", "Cam nashpa...", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Error)
                        If rezultat = DialogResult.No Then
                            'Do Nothing
                        ElseIf rezultat = DialogResult.Cancel Then
                            ' Cancel sets the shared flag, which skips this branch on every later
                            ' call; No leaves it unset, so the question comes back next time.
                            LucreazaMaiMulti = True
                        Else
                            clsGetCod.SalvareCod(pad + codMaxDinDB, True)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
