Option Compare Text

Imports System.Collections.Generic
Imports System
Imports ADODB
Imports ADOX
Imports System.Data
Imports System.Data.SqlClient

Imports System.Data.OleDb
Imports System.ComponentModel

Public Class clsCorectareDBWinDoc

    ''' <summary>
    ''' Name of the temporary COUNTER column added to each table. It gives every row a distinct
    ''' value, so the WHERE built in StergereValoriDinDB matches one row even when the
    ''' other columns are identical.
    ''' </summary>
    Private Const _numeColoanaAutoNumber As String = "colPK_AutoNumberCoded"

    Public Shared ReadOnly Property CnnString(ByVal caleDB As String) As String
        Get
            Return utilDBMSAccess.CnnString(caleDB)
        End Get
    End Property

#Region "Verificare baza de date Access (la nivel de inregistrare)"

#Region "Clase private"

    ''' <summary>
    ''' Clasa prin care se stocheaza informatiile privind structura de tabele si cheile primare si straine
    ''' </summary>
    Private Class clsTabelBazaDate
        ''' <summary>
        ''' Left as Nothing when the table has no primary key; the PK check is then skipped for that
        ''' table.
        ''' </summary>
        Private _cheiePrimara As clsCheiePrimara
        Private _denumireTabel As String = ""
        Private _cheiStraine As New List(Of clsCheieStraina)

        Public Sub New(ByVal denumireTabel As String)
            Me._denumireTabel = denumireTabel
        End Sub

        ''' <summary>
        ''' Contine colana prin care se asigura unicitatea inregistrarilor in baza de date
        ''' </summary>
        Public Property CheiePrimara() As clsCheiePrimara
            Get
                Return _cheiePrimara
            End Get
            Set(ByVal value As clsCheiePrimara)
                _cheiePrimara = value
            End Set
        End Property

        ''' <summary>
        ''' Contine cheile straine - pentru a se asigura consistenta relationarilor dintre tabele
        ''' </summary>
        Public Property CheiStraine() As List(Of clsCheieStraina)
            Get
                Return _cheiStraine
            End Get
            Set(ByVal value As List(Of clsCheieStraina))
                _cheiStraine = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Clasa prin care se stocheaza informatiile privind cheia primara unui tabele
    ''' </summary>
    Private Class clsCheiePrimara
        Private _NumeTabel As String = ""
        Private _coloanePK As New List(Of String)

        Public Sub New(ByVal numeTabel As String)
            Me.NumeTabel = numeTabel
        End Sub

        ''' <summary>
        ''' denumire tabel poate sa contina paranteze patrate?
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property NumeTabel() As String
            Get
                Return _NumeTabel
            End Get
            Set(ByVal value As String)
                ' Adds square brackets unless already present, e.g. "Deviz" gives "[Deviz]" and
                ' "[Deviz]" stays unchanged. An empty name raises an exception at value(0).
                _NumeTabel = IIf(value(0) = "["c, "", "[").ToString & value & IIf(value(value.Length - 1) = "]", "", "]").ToString
            End Set
        End Property

        ''' <summary>
        ''' Coloanele care fac parte din cheia primara a tabelului
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ColoanePK() As List(Of String)
            Get
                Return _coloanePK
            End Get
            Set(ByVal value As List(Of String))
                _coloanePK = value
            End Set
        End Property

        ''' <summary>
        ''' Adaugarea de noi colane la cheia primara
        ''' </summary>
        ''' <param name="NumeColoana"></param>
        ''' <returns>True - coloana adaugata cu succes; False - coloana existenta</returns>
        ''' <remarks></remarks>
        Public Function AdaugaColoana(ByVal NumeColoana As String) As Boolean

            ' List.Contains compares strings ordinally, so Option Compare Text does not apply
            ' here.
            If _coloanePK.Contains(NumeColoana) Then
                ''coloana este deja adaugata la PK
                Return False
            End If

            _coloanePK.Add(NumeColoana)
            Return True

        End Function

        ''' <summary>
        ''' Stergerea coloanelor din cheia primara
        ''' </summary>
        ''' <param name="NumeColoana"></param>
        ''' <returns>True - coloana eliminata cu succes; False - coloana inexistenta</returns>
        ''' <remarks></remarks>
        Public Function EliminaColoana(ByVal NumeColoana As String) As Boolean

            If Not _coloanePK.Contains(NumeColoana) Then
                ''coloana inexistenta in cheia primara
                Return False
            End If

            _coloanePK.Remove(NumeColoana)
            Return True

        End Function

        ''' <summary>
        ''' Corectarea cheii primare - existente valoare nula in coloane ce nu permit astfel de valoare
        ''' </summary>
        ''' <param name="cnn"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function VerificareConsistentaPK(ByVal cnn As OleDbConnection) As StatisticiBazaDate
            Dim dtst As New StatisticiBazaDate
            dtst.OraPornire = Now

#Region "Verificare existenta valoare nula in coloanele cheiei primare"

            ''Se pot sterge inregistrarile care au valoare nula in una din coloanele cheii primare
            ''i.e. Pot fi sterse toate inregistrarile care nu au cheia primara "completata"
            Dim sqlClearNull As String
            For Each colPK As String In _coloanePK

                ''stergere inregistrari cu valoare nula in una din coloanele cheii primare
                sqlClearNull = "   DELETE * " & vbCrLf & _
                               "   FROM " & Me.NumeTabel & vbCrLf & _
                               "   WHERE " & Me._NumeTabel & ".[" & colPK & "] IS NULL"
                ' ExecuteNonQuery opens and closes cnn itself, so cnn must be closed when this
                ' runs.
                dtst.NumarLiniiSterse += CInt(utilDBMSAccess.ExecuteNonQuery(sqlClearNull, cnn))

            Next

#End Region

#Region "Verificare inregistrari duplicate"

            ''Se verifica duplicitatile (chiar daca existenta cheii primare evita acest lucru) si se lasa o singura inregistrare

            ''Verificarea existentei de duplicitate (adica au toate datele identice - ceea ce poate fi rezultatul importurilor multiple)
            ''se lasa o singura inregistrare pentru fiecare instanta identica gasita si se sterg celelalte
            Dim strPK As String = ""
            Dim nameBaseColPK As String = ""
            Dim sqlVerifDuplicitate As String
            Dim suplimentOnJoin As String = ""
            For Each colPK As String In _coloanePK

                nameBaseColPK = "[" & colPK & "]"

                If strPK = "" Then
                    suplimentOnJoin &= vbCrLf & _
                                       "                       ON "
                Else
                    suplimentOnJoin &= vbCrLf & _
                                       "                      AND "
                    strPK &= ", "
                End If

                ' For key columns A and B, strPK becomes "[A], [B]".
                strPK &= "[" & colPK & "]"
                suplimentOnJoin &= _NumeTabel & ".[" & colPK & "]=LiniiDuplicat.[" & colPK & "]"
            Next

            ' Groups on the whole key. Groups with more than one row are the duplicated keys.
            sqlVerifDuplicitate = "   SELECT " & strPK & ", COUNT(" & nameBaseColPK & ") AS NrDuplicate" & vbCrLf & _
                                  "   FROM " & Me.NumeTabel & vbCrLf & _
                                  "   GROUP BY " & strPK & vbCrLf & _
                                  "   HAVING COUNT(" & nameBaseColPK & ")>1"

            ' Fill opens a closed connection and closes it again, so cnn stays closed between
            ' steps.
            Dim daVerifDuplicitate As New OleDbDataAdapter("", cnn)
            Dim dtVerifDuplicitate As DataTable = New DataTable

            Dim dtDuplicates As DataTable = New DataTable
            daVerifDuplicitate.SelectCommand.CommandText = sqlVerifDuplicitate
            daVerifDuplicitate.Fill(dtDuplicates)

            For Each row As DataRow In dtDuplicates.Select
                Dim sqlDeterminareDuplicate As String
                sqlDeterminareDuplicate = "   SELECT * " & vbCrLf & _
                                          "   FROM " & Me._NumeTabel & vbCrLf & _
                                          "   WHERE "
                Dim suplimentWhere As String = ""
                ' The same adapter is reused for every duplicated key, so the parameters from the
                ' previous key are cleared first.
                daVerifDuplicitate.SelectCommand.Parameters.Clear()

                For Each colPK As String In _coloanePK

                    If suplimentWhere <> "" Then
                        suplimentWhere += vbCrLf & "           AND "
                    End If

                    suplimentWhere += _NumeTabel & ".[" & colPK & "]=?"
                    daVerifDuplicitate.SelectCommand.Parameters.AddWithValue("@par_" & colPK.Replace("-", "_"), row(colPK))

                Next

                sqlDeterminareDuplicate += suplimentWhere
                daVerifDuplicitate.SelectCommand.CommandText = sqlDeterminareDuplicate

                dtVerifDuplicitate = New DataTable
                daVerifDuplicitate.Fill(dtVerifDuplicitate)

                ' Keeps the first row returned and marks the others Deleted. For three rows with
                ' the same key, two are deleted.
                Dim i As Integer = 0
                For Each rowTmp As DataRow In dtVerifDuplicitate.Select
                    If i > 0 Then
                        rowTmp.Delete()
                    End If
                    i += 1
                Next

                ' The delete matches on the counter column, so only the
                ' marked copies are removed.
                Dim dtstTmp As StatisticiBazaDate = StergereValoriDinDB(cnn, dtVerifDuplicitate, Me.NumeTabel, i - 1)
                dtst.NumarLiniiSterse += dtstTmp.NumarLiniiSterse
                dtst.NumarLiniiNeSterse += dtstTmp.NumarLiniiNeSterse

            Next

#End Region

            dtst.OraFinish = Now
            Return dtst

        End Function


    End Class

    ''' <summary>
    ''' Clasa prin care se stocheaza informatiile privind cheia straina unui tabele
    ''' </summary>
    Private Class clsCheieStraina
        Private _numeCheieStraina As String = ""
        Private _numeTabel As String = ""
        Private _numeParinte As String = ""

        Private _coloaneFK As New List(Of RelatieCheieStraina)

        Public Sub New(ByVal numeCheieStraina As String)
            Me._numeCheieStraina = numeCheieStraina
        End Sub

        ''' <summary>
        ''' Numele cheii straine
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property NumeCheieStraina() As String
            Get
                Return _numeCheieStraina
            End Get
            Set(ByVal value As String)
                _numeCheieStraina = value
            End Set
        End Property

        ''' <summary>
        ''' Contine numele tabelului pentru care trebuie verificata cheia straina
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property NumeTabel() As String
            Get
                Return _numeTabel
            End Get
            Set(ByVal value As String)
                _numeTabel = IIf(value(0) = "["c, "", "[").ToString & value & IIf(value(value.Length - 1) = "]", "", "]").ToString
            End Set
        End Property

        ''' <summary>
        ''' Contine numele tabelului parinte pentru cheia straina
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property NumeParinte() As String
            Get
                Return _numeParinte
            End Get
            Set(ByVal value As String)
                _numeParinte = IIf(value(0) = "["c, "", "[").ToString & value & IIf(value(value.Length - 1) = "]", "", "]").ToString
            End Set
        End Property

        ''' <summary>
        ''' Contine coloanele care fac parte din cheia straina
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property coloaneFK() As List(Of RelatieCheieStraina)
            Get
                Return _coloaneFK
            End Get
            Set(ByVal value As List(Of RelatieCheieStraina))
                _coloaneFK = value
            End Set
        End Property

        ''' <summary>
        ''' Adaugarea de noi relatii de chieie straina
        ''' </summary>
        ''' <param name="relatie"></param>
        ''' <returns>True - relatie adaugata cu succes; False - relatie existenta</returns>
        ''' <remarks></remarks>
        Public Function AdaugaRelatieCheieStraina(ByVal relatie As RelatieCheieStraina) As Boolean

            ' RelatieCheieStraina does not override Equals, so this check compares references. Two
            ' separate objects with the same columns are both added.
            If _coloaneFK.Contains(relatie) Then
                ''relatie exista deja
                Return False
            End If

            _coloaneFK.Add(relatie)
            Return True

        End Function

        ''' <summary>
        ''' Stergerea coloanelor din cheia straina
        ''' </summary>
        ''' <param name="relatie"></param>
        ''' <returns>True - relatie eliminata cu succes; False - relatie inexistenta</returns>
        ''' <remarks></remarks>
        Public Function EliminaRelatieCheieStraina(ByVal relatie As RelatieCheieStraina) As Boolean

            If Not _coloaneFK.Contains(relatie) Then
                ''relatie de cheie straina nu exista
                Return False
            End If

            _coloaneFK.Remove(relatie)
            Return True

        End Function

        ''' <summary>
        ''' Corectarea cheii straine - existente record in tabelul copil fara o inregistrare asociata
        ''' in tabelul parinte
        ''' </summary>
        ''' <param name="cnn"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function VerificareConsistentaFK(ByVal cnn As OleDbConnection) As StatisticiBazaDate
            Dim strON As String = ""
            Dim suplimentOn As String = ""
            Dim suplimentWhere As String = " AND NOT " & vbCrLf & _
                                           "   ("
            Dim sqlQueryRecordsFK As String

            ' For relations (A->X) and (B->Y) this builds ON Copil.A=Parinte.X AND
            ' Copil.B=Parinte.Y and WHERE Parinte.X IS NULL AND NOT ((Copil.A IS NULL) OR (Copil.B
            ' IS NULL)). Only rows with every FK column filled and no matching parent are
            ' selected.
            For Each relatie As RelatieCheieStraina In _coloaneFK

                If strON = "" Then
                    strON &= vbCrLf & _
                             "             ON"
                    ' A failed LEFT JOIN leaves every Parinte column null, so testing the first
                    ' parent column is enough.
                    suplimentOn = " Parinte.[" & relatie.ColoanaParinte & "] IS NULL"
                Else
                    strON &= vbCrLf & _
                             "            AND"
                    suplimentWhere += vbCrLf & _
                                      "            OR"
                End If

                suplimentWhere += " (Copil.[" & relatie.ColoanaTabel & "] IS NULL)"

                strON &= " Copil.[" & relatie.ColoanaTabel & "]=Parinte.[" & relatie.ColoanaParinte & "]"
            Next

            suplimentWhere &= vbCrLf & _
                              "   )"

            ' Only the child's columns are selected, including the counter column, so the DELETE
            ' built from dt targets the child table.
            sqlQueryRecordsFK = "   SELECT Copil.*" & vbCrLf & _
                                "   FROM " & _numeTabel & " AS Copil LEFT JOIN " & vbCrLf & _
                                "       " & Me._numeParinte & " AS Parinte"

            sqlQueryRecordsFK &= strON & vbCrLf & _
                                 "   WHERE " & suplimentOn & suplimentWhere

            Dim daRecordsFK As New OleDbDataAdapter(sqlQueryRecordsFK, cnn)
            Dim dtRecordsFK As New DataTable
            daRecordsFK.Fill(dtRecordsFK)

            Dim i As Integer = 0  ''variabila in care vor fi stocate cate linii se sterg
            For Each rowDelete As DataRow In dtRecordsFK.Select

                ''stergerea liniei
                rowDelete.Delete()

                i += 1
            Next

            Return StergereValoriDinDB(cnn, dtRecordsFK, Me.NumeTabel, i)

        End Function

        ''' <summary>
        ''' Clasa ce contine informatiile pentru o coloana de cheie straina
        ''' </summary>
        ''' <remarks></remarks>
        Public Class RelatieCheieStraina
            Private _ColoanaTabel As String = ""
            Private _ColoanaParinte As String = ""

            ''' <summary>
            ''' Numele coloanei - din tabelul copil
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property ColoanaTabel() As String
                Get
                    Return _ColoanaTabel
                End Get
                Set(ByVal value As String)
                    _ColoanaTabel = value
                End Set
            End Property

            ''' <summary>
            ''' Numele coloanei - din tabelul parinte
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property ColoanaParinte() As String
                Get
                    Return _ColoanaParinte
                End Get
                Set(ByVal value As String)
                    _ColoanaParinte = value
                End Set
            End Property

            Public Sub New(ByVal coloanaTabel As String, ByVal coloanaParinte As String)
                _ColoanaTabel = coloanaTabel
                _ColoanaParinte = coloanaParinte
            End Sub

        End Class

    End Class

    Private Class utilDBMSAccess
        Private Shared _dbPassWord As String = "◙♫↕▬→▲♀►¶↑∟♂☼‼↨←♪◄§↓"

        Public Shared ReadOnly Property CnnString(ByVal caleDB As String) As String
            Get
                ' Jet OLE DB 4.0 connection with the database password. The password must match
                ' the one set on the file, or opening fails.
                Return " Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & caleDB & ";Persist Security Info=False;Jet OLEDB:Database Password=" & _dbPassWord & ";"
            End Get
        End Property

        Private Shared ReadOnly Property dbPassWord() As String
            Get
                Return _dbPassWord
            End Get
        End Property

        Public Shared Function ExecuteScalar(ByVal commandText As String, ByVal cnn As OleDbConnection) As Object
            Dim cmd As New OleDbCommand(commandText, cnn)
            ' Opens and closes cnn itself, so cnn must be closed before the call.
            cnn.Open()
            ExecuteScalar = cmd.ExecuteScalar
            cnn.Close()
        End Function

        Public Shared Function ExecuteNonQuery(ByVal commandText As String, ByVal cnn As OleDbConnection) As Object
            Dim cmd As New OleDbCommand(commandText, cnn)
            cnn.Open()
            ExecuteNonQuery = cmd.ExecuteNonQuery
            cnn.Close()
        End Function


        Public Shared Function ExecuteReader(ByVal commandText As String, ByRef cnn As OleDbConnection) As Object
            Dim cmd As New OleDbCommand(commandText, cnn)
            cnn.Open()
            ' The connection stays open for the returned reader, so the caller must close it.
            ExecuteReader = cmd.ExecuteReader
        End Function

        ''' <summary>
        ''' Varianta pentru efectuarea de comenzi pe o conexiune deja deschisa
        ''' </summary>
        ''' <param name="commandText"></param>
        ''' <param name="cnn"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function ExecuteNonQueryCnnOpened(ByVal commandText As String, ByVal cnn As OleDbConnection) As Object
            ' The caller opens and closes cnn, so many commands can share one open connection.
            Dim cmd As New OleDbCommand(commandText, cnn)
            ExecuteNonQueryCnnOpened = cmd.ExecuteNonQuery
        End Function

        Public Shared Function VirgulaInPunct(ByVal dec As Double) As String
            ' Store integer part into Int.  
            Dim Int As String = Fix(Math.Abs(dec))
            ' Store fractional part into Fraction.  
            Dim Fraction As Double = Math.Abs(dec) - Fix(Math.Abs(dec))
            Dim semn As String = ""

            If dec < 0 Then
                semn = "-"
            End If

            If Fraction <> 0 Then
                ' The fraction text is taken after its first two characters ("0." or "0,"). Output
                ' always uses a dot, e.g. -3.25 gives "-3.25".
                Dim strFractie As String = Fraction.ToString("0." & New String("#"c, 340))
                Dim strZecimal As String = strFractie.Substring(2, strFractie.Length - 2)
                Return semn & Int & "." & strZecimal
            Else
                Return semn & Int
            End If
        End Function

    End Class

#End Region

    ''' <summary>
    ''' Sent as UserState with ReportProgress so the receiver can tell which stage is running.
    ''' </summary>
    Public Enum StadiuProgres
        CalculareNumarTabele
        GenerareTemplate
        CorectarePK
        CorectareFK
        Finish
    End Enum


    ''' <summary>
    ''' Order matters: the counter columns are added before any deletion that relies on them, and
    ''' dropped only after the PK and FK passes. cnnTemplate supplies the structure, cnn is the
    ''' database being repaired, and bgw may be Nothing.
    ''' </summary>
    Public Shared Function CorectareBazaDate(ByVal cnnTemplate As OleDbConnection, ByVal cnn As OleDbConnection, ByVal bgw As BackgroundWorker) As StatisticiBazaDate ''cu parametrii cate background-workers

        Dim dtsCorectareBazaDate As New StatisticiBazaDate
        dtsCorectareBazaDate.OraPornire = Now

        If bgw IsNot Nothing Then
            ' ReportProgress raises InvalidOperationException when WorkerReportsProgress is False,
            ' so it is switched on before the first report.
            bgw.WorkerReportsProgress = True
        End If

        Dim BAR_Value As Integer = 0
        Dim BAR_MAX As Integer

        ''Stadiul 1: Se determina numarul de tabele
        If bgw IsNot Nothing Then
            bgw.ReportProgress(BAR_Value, clsCorectareDBWinDoc.StadiuProgres.CalculareNumarTabele)
        End If

        ' Counts every table of type TABLE, including those skipped when adding the column. This
        ' count is the 100% mark for the progress bar.
        BAR_MAX = CreareColoanaAutoNumberPeTabele(cnn)

        ''Stadiul 2: Template
        If bgw IsNot Nothing Then
            bgw.ReportProgress(BAR_Value, clsCorectareDBWinDoc.StadiuProgres.GenerareTemplate)
        End If

        ' Keys and relations are read from the template connection, not from cnn.
        Dim lsttTables As List(Of clsTabelBazaDate) = getStructuraBazaDate(cnnTemplate)

        ''Stadiul 3: Corectarea inregistrarilor dublate
        If bgw IsNot Nothing Then
            bgw.ReportProgress(BAR_Value, clsCorectareDBWinDoc.StadiuProgres.CorectarePK)
        End If

        ''verificarea PK pentru toate tabelele
        BAR_Value = 0
        For Each tbl As clsTabelBazaDate In lsttTables

            ''verificarea PK pentru fiecare tabel la nivel de inregistrari
            If tbl.CheiePrimara IsNot Nothing Then
                Dim numarStergeri As Long = 1 ''o initializare - default constructor
                ' A pass can remove rows that only matter to the next pass, so passes repeat until
                ' one deletes nothing. If the update fails, the pass reports 0 deleted and the
                ' loop ends.
                While numarStergeri > 0
                    Dim dtstPK As StatisticiBazaDate = tbl.CheiePrimara.VerificareConsistentaPK(cnn)
                    numarStergeri = dtstPK.NumarLiniiSterse

                    dtsCorectareBazaDate.NumarLiniiSterse += dtstPK.NumarLiniiSterse
                    dtsCorectareBazaDate.NumarLiniiNeSterse += dtstPK.NumarLiniiNeSterse
                End While
            End If

            ''Calculul progresului pentru fiecare tabel
            BAR_Value += 1

            If bgw IsNot Nothing Then
                ' Percent of tables done, e.g. the 3rd table of 12 gives 3*100/12 = 25.
                bgw.ReportProgress(CInt((BAR_Value * 100) / BAR_MAX), clsCorectareDBWinDoc.StadiuProgres.CorectarePK)
            End If
        Next

        dtsCorectareBazaDate.NumarTreceriPK += 1

        ''verificarea FK pentru fiecare tabel la nivel de inregistrari
        Dim numarStergeriFK As Long = 1 ''o initializare - default constructor
        ' Deleting child rows of one table can orphan rows in tables already checked in this
        ' sweep. The whole sweep therefore repeats until nothing is deleted.
        While numarStergeriFK > 0
            numarStergeriFK = 0

            BAR_Value = 0

            For Each tbl As clsTabelBazaDate In lsttTables
                For Each ckStr As clsCheieStraina In tbl.CheiStraine
                    If ckStr IsNot Nothing Then
                        ''pentru fiecare cheie straina a tabelului se face o verificare
                        Dim numarStergeriFKTabel As Long = 1
                        ' The same key is checked again until it deletes nothing, which covers
                        ' chains within one table.
                        While numarStergeriFKTabel > 0
                            Dim dtstFK As StatisticiBazaDate = ckStr.VerificareConsistentaFK(cnn)
                            numarStergeriFK += dtstFK.NumarLiniiSterse
                            numarStergeriFKTabel = dtstFK.NumarLiniiSterse
                            dtsCorectareBazaDate.NumarLiniiSterse += dtstFK.NumarLiniiSterse
                            dtsCorectareBazaDate.NumarLiniiNeSterse += dtstFK.NumarLiniiNeSterse
                        End While
                    End If
                Next
                BAR_Value += 1

                If bgw IsNot Nothing Then
                    bgw.ReportProgress(CInt((BAR_Value * 100) / BAR_MAX), clsCorectareDBWinDoc.StadiuProgres.CorectareFK)
                End If
            Next

            dtsCorectareBazaDate.NumarTreceriFK += 1
        End While

        StergereColoanaAutoNumberDePeTabele(cnn)
        dtsCorectareBazaDate.OraFinish = Now
        Return dtsCorectareBazaDate

    End Function


    ''' <summary>
    ''' Pentru baza de date Access - citirea structurii (tabele, chei primare si straine) din baza de date template
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function getStructuraBazaDate(ByVal cnnTemplate As OleDbConnection) As List(Of clsTabelBazaDate)

        Dim lstTables As New List(Of clsTabelBazaDate)

        Dim DB_Master As ADODB.Connection = New ADODB.Connection
        Dim DB As Catalog = New Catalog

        ' The ADOX catalog needs an ADODB connection, so a second connection is opened from the
        ' same connection string.
        DB_Master.Open(cnnTemplate.ConnectionString)
        DB.ActiveConnection = DB_Master

        For Each tbl As Table In DB.Tables
            Dim numeTabel As String = ""

            ' Type "TABLE" leaves out views and system tables.
            If tbl.Type = "TABLE" Then ''am implementat numai pentru tabele (unde exista cheia primara si cheia straina eventual)
                Dim structuraTable As clsTabelBazaDate = New clsTabelBazaDate(tbl.Name.Trim)

                For Each k As ADOX.Key In tbl.Keys
                    Select Case k.Type
                        Case ADOX.KeyTypeEnum.adKeyPrimary
                            ' Key columns are added in the order the key lists them.
                            structuraTable.CheiePrimara = New clsCheiePrimara(tbl.Name.Trim)

                            For Each c As ADOX.Column In k.Columns
                                structuraTable.CheiePrimara.AdaugaColoana(c.Name.Trim)
                            Next

                        Case ADOX.KeyTypeEnum.adKeyForeign
                            ''se retine informatiile de relationare
                            ''informatii despre coloana
                            Dim cheieStr As New clsCheieStraina("CheieStrainaTest")
                            ' RelatedTable is the parent. Each child column is paired with its
                            ' RelatedColumn in the parent.
                            cheieStr.NumeParinte = k.RelatedTable.Trim
                            cheieStr.NumeTabel = tbl.Name.Trim
                            For Each col As ADOX.Column In k.Columns
                                cheieStr.AdaugaRelatieCheieStraina(New clsCorectareDBWinDoc.clsCheieStraina.RelatieCheieStraina(col.Name.Trim, col.RelatedColumn.Trim))
                            Next
                            structuraTable.CheiStraine.Add(cheieStr)
                        Case ADOX.KeyTypeEnum.adKeyUnique

                        Case Else

                    End Select
                Next
                lstTables.Add(structuraTable)
            End If

            ''Informatii despre tipul datelor existente ar reprezenta un plus bun pentru verificarea datelor care nu pot fi salvate
            ''Informatii despre coloanele in care valoarea nula este invalida - conduc la o initializare a B.D. in momentul construirii tabelelor
            ''cu valori speciale (ex. 0 pentru coloanele intregi)
        Next

        DB.ActiveConnection = Nothing
        DB_Master.Close()

        Return lstTables

    End Function

    ''' <summary>
    ''' Crearea unei coloane AutoNumber pentru toate tabelele din baza de date
    ''' </summary>
    ''' <param name="cnn"></param>
    ''' <returns>Numarul de tabele</returns>
    ''' <remarks></remarks>
    Private Shared Function CreareColoanaAutoNumberPeTabele(ByVal cnn As OleDbConnection) As Integer
        Dim numarTabele As Integer = 0

        Dim DB_Master2 As ADODB.Connection = New ADODB.Connection
        Dim DB_2 As Catalog = New Catalog
        DB_Master2.Open(cnn.ConnectionString)
        DB_2.ActiveConnection = DB_Master2

        Dim SQL As String = ""

        ' cnn is opened once for all the ALTER statements, so it must be closed on entry.
        Try
        cnn.Open()

        For Each tbl As Table In DB_2.Tables
            If tbl.Type = "TABLE" Then
                ' COUNTER is Jet's autonumber type. Adding it numbers the rows already in the
                ' table.
                SQL = "ALTER TABLE [" & tbl.Name.Trim & "] ADD " & _numeColoanaAutoNumber & " COUNTER"
                numarTabele += 1
                ' Names are compared in lower case. These five tables get no counter column, and
                ' the same list must stay in StergereColoanaAutoNumberDePeTabele, or the DROP
                ' would target a column that does not exist.
                Select Case tbl.Name.Trim.ToLower
                    Case "Access".ToLower, "AccessRezervare".ToLower, "MainTmpCorpDeviz".ToLower, "MainTmpRaportExecutie".ToLower, "MainTmpSituatiiPlata".ToLower
                        ''nu se face nimic
                    Case Else
                        utilDBMSAccess.ExecuteNonQueryCnnOpened(SQL, cnn)
                End Select
            End If
        Next
        Finally
            cnn.Close()

            DB_2.ActiveConnection = Nothing
            DB_Master2.Close()
        End Try

        Return numarTabele

    End Function

    ''' <summary>
    ''' Stergerea coloanelor in plus adaugate mai sus - pentru protejarea integritatii referentiale
    ''' </summary>
    ''' <param name="cnn"></param>
    ''' <remarks></remarks>
    Private Shared Sub StergereColoanaAutoNumberDePeTabele(ByVal cnn As OleDbConnection)

        Dim DB_Master2 As ADODB.Connection = New ADODB.Connection
        Dim DB_2 As Catalog = New Catalog
        DB_Master2.Open(cnn.ConnectionString)
        DB_2.ActiveConnection = DB_Master2

        Dim SQL As String = ""

        cnn.Open()

        For Each tbl As Table In DB_2.Tables
            If tbl.Type = "TABLE" Then

                ' Removes the temporary counter column added by CreareColoanaAutoNumberPeTabele.
                SQL = "ALTER TABLE [" & tbl.Name.Trim & "] DROP " & _numeColoanaAutoNumber

                Dim numarTabele As Integer = 0
                numarTabele += 1

                Select Case tbl.Name.Trim.ToLower
                    ' Must list the same tables as CreareColoanaAutoNumberPeTabele.
                    Case "Access".ToLower, "AccessRezervare".ToLower, "MainTmpCorpDeviz".ToLower, "MainTmpRaportExecutie".ToLower, "MainTmpSituatiiPlata".ToLower
                        ''nu se face nimic
                    Case Else
                        utilDBMSAccess.ExecuteNonQueryCnnOpened(SQL, cnn)

                End Select

            End If
        Next
        cnn.Close()

        DB_2.ActiveConnection = Nothing
        DB_Master2.Close()

    End Sub

    ''' <summary>
    ''' Stergerea unor randuri dintr-o baza de date - as vrea sa fac unele modificari la maxim deodata
    ''' Generez datele sub forma de tabel in memorie si apoi execut stergerea
    ''' </summary>
    ''' <param name="cnn">conexiunea la o baza de date</param>
    ''' <remarks></remarks>
    Private Shared Function StergereValoriDinDB(ByVal cnn As OleDbConnection, ByVal dt As DataTable, ByVal denumireTabel As String, ByVal numarLiniiDeSters As Long) As StatisticiBazaDate
        ' Builds a DELETE whose WHERE compares the counter column of dt, or every column when it is
        ' missing. Update runs it once for each
        ' row in Deleted state, taking values from the row's original version.
        Dim daUpdate As OleDbDataAdapter = New OleDbDataAdapter("", cnn)

        Dim sqlDelete As String = ""
        Dim dtstStergere As StatisticiBazaDate = New StatisticiBazaDate()

        dtstStergere.OraPornire = Now

        daUpdate.DeleteCommand = New OleDbCommand("", cnn)

        Dim sqlUpdateWhere As String = ""

        Dim newValue As OleDbParameter
        For Each Column As DataColumn In dt.Columns

            ''verificarea daca coloana nu este flag-ul de update - se efectueaza in functie de tip
            If Column.ColumnName = "Flag" Then
                Continue For
            End If

            If dt.Columns.Contains(_numeColoanaAutoNumber) AndAlso Column.ColumnName <> _numeColoanaAutoNumber Then
                Continue For
            End If

            Dim tipColoana As System.Data.OleDb.OleDbType

            ' Only these column types are mapped. Any other type throws here, outside the Try, so
            ' the exception reaches the caller before any row is deleted.
            Select Case Column.DataType.Name
                Case "Int32", "Int16"
                    tipColoana = OleDbType.Integer
                Case "Int64"
                    tipColoana = OleDbType.BigInt
                Case "Byte"
                    tipColoana = OleDbType.UnsignedTinyInt
                Case "Single"
                    tipColoana = OleDbType.Single
                Case "Decimal"
                    tipColoana = OleDbType.Decimal
                Case "String"
                    tipColoana = OleDbType.VarWChar
                Case "DateTime"
                    tipColoana = OleDbType.Date
                Case "Double"
                    tipColoana = OleDbType.Double
                Case "Boolean"
                    tipColoana = OleDbType.Boolean
                Case Else
                    Throw New Exception("Tip netratat" & Column.DataType.Name)
            End Select

            newValue = New OleDbParameter("@par_" & Column.ColumnName.Replace("-", "_") & "", Convert.DBNull)
            newValue.OleDbType = tipColoana
            ' Deleted rows expose no Current values, so the parameters must read the Original
            ' version.
            newValue.SourceVersion = DataRowVersion.Original
            newValue.SourceColumn = "" & Column.ColumnName & ""
            newValue.Value = Convert.DBNull

            daUpdate.DeleteCommand.Parameters.Add(newValue)

            If sqlUpdateWhere.Length > 0 Then sqlUpdateWhere += vbCrLf & "          AND "
            ' OLE DB binds "?" by position, so parameter order follows column order. "=?" never
            ' matches NULL, so without the counter column a row with a null in any column affects
            ' 0 rows. The adapter then
            ' raises DBConcurrencyException, which is handled below.
            sqlUpdateWhere += "[" & Column.ColumnName & "]=?"

        Next

        sqlDelete = "   DELETE * FROM " & denumireTabel & vbCrLf & _
                    "   WHERE " & sqlUpdateWhere

        daUpdate.DeleteCommand.CommandText = sqlDelete

        Try
            ' Update returns the number of rows it deleted. On any exception, the whole
            ' numarLiniiDeSters is reported as not deleted and NumarLiniiSterse stays 0.
            dtstStergere.NumarLiniiSterse = daUpdate.Update(dt)
        Catch
            dtstStergere.NumarLiniiNeSterse = numarLiniiDeSters
        End Try

        dtstStergere.OraFinish = Now
        Return dtstStergere

    End Function

    Public Class StatisticiBazaDate
        Private _numarLiniiSterse As Long = 0
        Private _numarLiniiNeSterse As Long = 0
        Private _NumarTreceriPK As Long = 0
        Private _numarTreceriFK As Long = 0
        ''' <summary>
        ''' Start and finish both default to construction time, so DurataCorectare is zero until
        ''' OraFinish is set.
        ''' </summary>
        Private _oraStart As DateTime = Now
        Private _oraFinish As DateTime = Now

        Public ReadOnly Property DurataCorectare() As TimeSpan
            Get
                ' E.g. a start at 10:00:00 and finish at 10:00:05 give 5 seconds.
                Return _oraFinish.Subtract(_oraStart)
            End Get
        End Property

        Public Property NumarLiniiSterse() As Long
            Get
                Return _numarLiniiSterse
            End Get
            Set(ByVal value As Long)
                _numarLiniiSterse = value
            End Set
        End Property

        Public Property NumarLiniiNeSterse() As Long
            Get
                Return _numarLiniiNeSterse
            End Get
            Set(ByVal value As Long)
                _numarLiniiNeSterse = value
            End Set
        End Property

        Public Property NumarTreceriPK() As Long
            Get
                Return _NumarTreceriPK
            End Get
            Set(ByVal value As Long)
                _NumarTreceriPK = value
            End Set
        End Property

        Public Property NumarTreceriFK() As Long
            Get
                Return _numarTreceriFK
            End Get
            Set(ByVal value As Long)
                _numarTreceriFK = value
            End Set
        End Property

        Public Property OraPornire() As DateTime
            Get
                Return _oraStart
            End Get
            Set(ByVal value As DateTime)
                _oraStart = value
            End Set
        End Property

        Public Property OraFinish() As DateTime
            Get
                Return _oraFinish
            End Get
            Set(ByVal value As DateTime)
                _oraFinish = value
            End Set
        End Property

    End Class

#End Region

End Class
