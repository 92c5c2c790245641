' Reads equipment price offers from an Excel workbook into a typed dataset, then writes them to
' SQL Server inside one transaction. FillDataSetImportOferteUtiExcel is shared and needs only a
' file path; it flags rows with a missing supplier, a missing equipment name or an invalid date.
' Importa runs on an instance built with a BackgroundWorker for progress reporting. It seeds the
' code counters through getCoduri, then for each row resolves or inserts the supplier (addPart),
' the offer (addUtiOfe) and its price (addPret), drawing new codes from clsGetCodLocal. Finally it
' saves the highest code used and commits. Option Compare Text makes the `=` and `<>` string
' comparisons here case-insensitive.
Option Compare Text
Option Explicit On
Option Strict Off

Imports GarneTo.Excel
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class ImportOferteUtilajeXLS

    ''' <summary>
    ''' Holds the last code handed out for partners, offers and prices. When
    ''' clsGetCod.MergePeCodUnic is true, all three properties read and write the single
    ''' _codGeneral, so the three tables share one sequence. Otherwise each table has its own
    ''' counter. Because `+= 1` reads and writes through the same branch, in shared mode with
    ''' _codGeneral at 100 a new partner gets 101 and the following price gets 102.
    ''' </summary>
    Private Class clsGetCodLocal
        Private _codPartener As Long
        Private _codUtilajOferta As Long
        Private _codPretUtilajOferta As Long

        Private _codGeneral As Long

        Public Property codPartener() As Long
            Get
                If clsGetCod.MergePeCodUnic Then
                    Return _codGeneral
                Else
                    Return _codPartener
                End If
            End Get
            Set(ByVal value As Long)

                If clsGetCod.MergePeCodUnic Then
                    _codGeneral = value
                Else
                    _codPartener = value
                End If
            End Set
        End Property

        Public Property codUtilajOferta() As Long
            Get
                If clsGetCod.MergePeCodUnic Then
                    Return _codGeneral
                Else
                    Return _codUtilajOferta
                End If
            End Get
            Set(ByVal value As Long)
                If clsGetCod.MergePeCodUnic Then
                    _codGeneral = value
                Else
                    _codUtilajOferta = value
                End If
            End Set
        End Property

        Public Property codPretUtilajOferta() As Long
            Get
                If clsGetCod.MergePeCodUnic Then
                    Return _codGeneral
                Else
                    Return _codPretUtilajOferta
                End If
            End Get
            Set(ByVal value As Long)
                If clsGetCod.MergePeCodUnic Then
                    _codGeneral = value
                Else
                    _codPretUtilajOferta = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Accepted only in shared-code mode and throws otherwise, which is why getCoduri sets it
        ''' only inside its MergePeCodUnic branch.
        ''' </summary>
        Public WriteOnly Property codGeneral() As Long
            Set(ByVal value As Long)
                If clsGetCod.MergePeCodUnic Then
                    _codGeneral = value
                Else
                    Throw New Exception("Nu se poate seta codul general atunci cand lipseste hasp-ul")
                End If
            End Set
        End Property


        ''' <summary>
        ''' The largest value held in any of the four fields; Importa passes it to
        ''' clsGetCod.SalvareCod before committing. In separate mode this is one number across all
        ''' three table counters, not one value per table.
        ''' </summary>
        Public ReadOnly Property codMaxim() As Long
            Get
                Return Math.Max(Math.Max(Math.Max(_codPartener, _codUtilajOferta), _codPretUtilajOferta), _codGeneral)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' One counter set per importer instance; getCoduri reseeds it at the start of each Importa
    ''' call.
    ''' </summary>
    Private _datatorCodLocal As New clsGetCodLocal

    Private lastCMo As Long


    ''' <summary>
    ''' Tallies of partners, offers and prices actually inserted; rows that matched existing records
    ''' are not counted.
    ''' </summary>
    Private countP As Integer
    Private countMo As Integer

    Private countPret As Integer


    ''' <summary>
    ''' Total row count, sent with every progress report so the BackgroundWorker can show position
    ''' out of total.
    ''' </summary>
    Private countLinii As Integer

    Private dataImport As DateTime
    Private cale As String
    Private bgw As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' bgw must not be Nothing, because Importa reports progress through it for every row and again
    ''' on interruption.
    ''' </summary>
    Sub New(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal cale As String)
        Me.bgw = bgw
        Me.cale = cale
    End Sub

    ''' <summary>
    ''' Returns a dataset with one UtilajOferta row per data row of every sheet, with an error flag
    ''' and message when a row fails validation. If the file cannot be opened or read in either
    ''' Excel format, a message box is shown and the empty dataset is returned.
    ''' </summary>
    Public Shared Function FillDataSetImportOferteUtiExcel(ByVal caleExcel As String) As dsImportResurseXLS

        Dim dt As New dsImportResurseXLS
        Dim excelReader As IExcelDataReader
        Dim FS As FileStream
        Dim sPret As String = ""
        Dim pret As Decimal
        Dim frmMoneda As msgMoneda
        Dim dataOk As Date

        excelReader = Nothing
        pret = 0

        Try
            FS = File.Open(caleExcel, FileMode.Open, FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show("Fisierul nu poate fi deschis pentru citire" & vbNewLine & vbNewLine & ex.ToString)
            Return dt
        End Try


        'Create an ExcelReader instance
        Try
            ' The binary .xls reader is tried first; an exception here just leaves excelReader as
            ' Nothing so the fallback below runs.
            excelReader = ExcelReaderFactory.CreateBinaryReader(FS)
        Catch

        End Try

        ' The OpenXml reader is used when the binary reader threw or reported an ExceptionMessage.
        ' The file is opened again so that reader gets a new stream.
        If (excelReader Is Nothing) OrElse (excelReader.ExceptionMessage IsNot Nothing) Then
            FS = File.Open(caleExcel, FileMode.Open, FileAccess.Read)
            Try
                excelReader = ExcelReaderFactory.CreateOpenXmlReader(FS)
            Catch
            End Try
        End If

        If (excelReader Is Nothing) Then
            MessageBox.Show("Acest tip de fisier nu poate fi citit de aplicatie." & vbNewLine & _
                            "Va trebui sa il salvati in format Excel (xls)")
            Return dt
        End If

        ' Makes the first sheet row the column names, so every field below is found by header
        ' text.
        excelReader.IsFirstRowAsColumnNames = True

        Dim result As DataSet = excelReader.AsDataSet

        'Close
        excelReader.Close()

        'Se citeste pe rand
        For Each table As System.Data.DataTable In result.Tables
            Dim NumeSheet As String = table.TableName

            Dim i As Integer
            i = 0

            ' i counts rows per sheet and is reset for each sheet. The first row returned is
            ' skipped, so the first row kept has i = 2, and i is stored as the row number shown to
            ' the user.
            For Each row As DataRow In table.Select()

                i += 1

                If i < 2 Then
                    Continue For
                End If

                Dim Cod As String
                ' Each padded literal is trimmed to the header name before lookup, so the header
                ' "Cod" is matched. A sheet without that column leaves the field at its initial
                ' value.
                Cod = "                ".Trim
                If table.Columns.Contains("Cod                ".Trim) Then
                    Cod = "                ".Trim & utilDB.OptimizareStrForSql(row("Cod                ".Trim).ToString, True)
                End If

                Dim Furnizor As String
                Furnizor = "           ".Trim
                If table.Columns.Contains("Furnizor           ".Trim) Then
                    Furnizor = "           ".Trim & utilDB.OptimizareStrForSql(row("Furnizor           ".Trim).ToString, True)
                End If

                Dim Utilaj As String
                Utilaj = "             ".Trim
                If table.Columns.Contains("Utilaj             ".Trim) Then
                    Utilaj = "             ".Trim & utilDB.OptimizareStrForSql(row("Utilaj             ".Trim).ToString, True)
                End If

                Dim UM As String
                UM = "                 ".Trim
                If table.Columns.Contains("UM                 ".Trim) Then
                    UM = "                 ".Trim & utilDB.OptimizareStrForSql(row("UM                 ".Trim).ToString, True)
                End If

                ' Unit of measure defaults to "ora" when the column is missing or blank.
                If UM.Trim = "" Then
                    UM = "ora"
                End If

                Dim Moneda As String
                Moneda = "             ".Trim
                If table.Columns.Contains("Moneda             ".Trim) Then
                    Moneda = "             ".Trim & utilDB.OptimizareStrForSql(row("Moneda             ".Trim).ToString, True)
                End If

                Dim Data As String
                Data = "            ".Trim
                If table.Columns.Contains("Data               ".Trim) Then
                    Data = "            ".Trim & utilDB.OptimizareStrForSql(row("Data               ".Trim).ToString, True)
                End If

                ''pret' verificam daca e numar si daca are punct are fi bine sa il convertim
                sPret = ""
                If table.Columns.Contains("Pret               ".Trim) Then
                    ' Reads the column by its plain name; it is only reached when the header check
                    ' above succeeded.
                    sPret = row("Pret").ToString
                End If
                ' Retries parsing until it succeeds or the user gives up. When
                ' Optim.FormatareNumar throws, msgMoneda shows supplier, equipment and raw price
                ' so a corrected value can be typed, and the loop parses that value. Because pret
                ' is reset to 0 before each attempt, choosing Salt or cancelling leaves the row
                ' with price 0.
                Do While True
                    Try
                        pret = 0
                        If table.Columns.Contains("Pret               ".Trim) Then
                            pret = Optim.FormatareNumar(sPret)
                        End If
                        Exit Do
                    Catch ex As Exception
                        Dim info As String
                        info = Furnizor & " -- " & Utilaj & " -- " & sPret
                        ' The dialog receives the cell's original text, while info shows the value
                        ' from the latest attempt.
                        frmMoneda = New msgMoneda(Moneda, row("Pret").ToString, info)
                        frmMoneda.ShowDialog()

                        If frmMoneda.DialogResult = Windows.Forms.DialogResult.OK Then
                            If frmMoneda.Salt Then
                                Exit Do
                            End If

                            sPret = frmMoneda.pret
                            frmMoneda.Dispose()
                        Else
                            frmMoneda.Dispose()
                            Exit Do
                        End If
                    End Try
                Loop

                ' Checks run in order: supplier, then equipment name, then date, and only the
                ' first failure is recorded. Invalid rows are still added, with the error flag
                ' True, so they can be displayed.
                If Furnizor.Trim = "" Then
                    dt.UtilajOferta.AddUtilajOfertaRow(NumeSheet, i, Cod, Furnizor, Utilaj, UM, pret, Moneda, Data, dataOk, True, "Eroare: Furnizor necompletat")
                    Continue For
                End If

                If Utilaj.Trim = "" Then
                    dt.UtilajOferta.AddUtilajOfertaRow(NumeSheet, i, Cod, Furnizor, Utilaj, UM, pret, Moneda, Data, dataOk, True, "Eroare: Material necompletat")
                    Continue For
                End If

                Dim dateSource As String
                dateSource = Data.Trim()

                If Not dataValida(dateSource, dataOk) Then
                    dt.UtilajOferta.AddUtilajOfertaRow(NumeSheet, i, Cod, Furnizor, Utilaj, UM, pret, Moneda, Data, dataOk, True, "Eroare: Data invalida")
                    Continue For
                End If

                dt.UtilajOferta.AddUtilajOfertaRow(NumeSheet, i, Cod, Furnizor, Utilaj, UM, pret, Moneda, Data, dataOk, False, "")

            Next
        Next

        Return dt

    End Function

    ''' <summary>
    ''' Imports every row in a single transaction on one connection and returns True only after the
    ''' commit. Cancelling an unknown-currency dialog or any exception rolls everything back and
    ''' returns False. The outer Finally closes the connection on every path, including the early
    ''' return.
    ''' </summary>
    Public Function Importa(ByVal dtUtilajOferta As dsImportResurseXLS.UtilajOfertaDataTable) As Boolean
        Dim codU As Long

        Dim Utilaj As String
        Dim moneda As String
        Dim Um As String
        Dim linii As Integer

        Dim arrayMonedeCunoscute As New ArrayList
        Dim arrayMonedaStandard As New ArrayList
        Dim arrayMonedaRaport As New ArrayList

        Dim ImportOK As Boolean = False
        Dim Eroare As String
        Dim defaultCurr As String

        Dim Data As Date
        Dim VStdMoney As String
        Dim VMoneyRate As Double

        Dim frmMoneda As msgMoneda

        Dim pret As Decimal

        Dim partener As String
        Dim lastPartener As String

        Dim codP As Long
        Dim cod As String

        defaultCurr = "lei"
        Eroare = String.Empty
        lastPartener = String.Empty
        partener = String.Empty
        Utilaj = String.Empty
        moneda = String.Empty
        Um = String.Empty
        linii = 0
        cod = String.Empty

        Dim cnn As New SqlConnection(dataBaseConnectionString)
        cnn.Open()

        Dim tran As SqlTransaction
        tran = cnn.BeginTransaction
        Try
            Try
                ' Starts the currency tables with euro and lei at ratio 1. The three ArrayLists
                ' are parallel: one index gives a currency name, its standard currency and its
                ' conversion ratio.
                fillMonedeCunoscute(arrayMonedeCunoscute, arrayMonedaStandard, arrayMonedaRaport)
                ' Must run before the loop: each counter is seeded one below the value returned by
                ' clsGetCod, so the first `+= 1` yields exactly that value. For example, a
                ' returned 51 becomes 50, and the first new row gets 51.
                getCoduri(cnn, tran)

                countLinii = dtUtilajOferta.Rows.Count
                linii = 0

                For Each rowUtilajOferta As dsImportResurseXLS.UtilajOfertaRow In dtUtilajOferta.Rows

                    linii += 1

                    bgw.ReportProgress(1, New Class_Param_Progress(countLinii, linii, "Transfer ofertele..."))


                    ' Builds the code as an SQL literal for addUtiOfe. An empty value becomes
                    ' NULL; otherwise quotes are stripped and the text is trimmed, cut to 249
                    ' characters when longer than 250, and wrapped in single quotes. For example,
                    ' " A1 " becomes 'A1'.
                    If rowUtilajOferta("Cod").ToString = "" Then
                        cod = "NULL"
                    Else
                        cod = OptimizareStrForSql(rowUtilajOferta("Cod").ToString)
                        cod = cod.Trim

                        If cod.Length > 250 Then
                            cod = cod.Substring(0, 249)
                        End If

                        If cod = "" Then
                            cod = "NULL"
                        Else
                            cod = "'" & cod & "'"
                        End If
                    End If

                    partener = OptimizareStrForSql(rowUtilajOferta("Furnizor").ToString)
                    Utilaj = OptimizareStrForSql(rowUtilajOferta("Utilaj").ToString)
                    Um = OptimizareStrForSql(rowUtilajOferta("UM").ToString)
                    pret = rowUtilajOferta("Pret")

                    Data = CDate(rowUtilajOferta("Data"))

                    ' Blank currency falls back to lei, both through the default passed to
                    ' getStringValue and through the explicit check.
                    moneda = Optim.getStringValue(rowUtilajOferta("Moneda").ToString, defaultCurr)
                    If moneda = "" Then
                        moneda = defaultCurr
                    End If

                    ' ArrayList.IndexOf compares with Equals, which ignores Option Compare Text.
                    ' Lower-casing here matches the lower-case names stored, so "EURO" finds
                    ' "euro".
                    Dim monIdx As Integer = arrayMonedeCunoscute.IndexOf(moneda.ToLower)

                    ' An unknown currency prompts once. The choice is appended to the parallel
                    ' lists, so later rows with the same currency reuse it without asking again.
                    If monIdx = -1 Then 'monedă nouă
                        frmMoneda = New msgMoneda(moneda.ToLower, True)

                        frmMoneda.ShowDialog()

                        If frmMoneda.DialogResult = Windows.Forms.DialogResult.OK Then
                            VStdMoney = frmMoneda.solutie
                            VMoneyRate = frmMoneda.raport

                            Select Case VStdMoney.ToLower
                                Case "lei"
                                    arrayMonedeCunoscute.Add(moneda.ToLower)
                                    arrayMonedaStandard.Add("lei")
                                    arrayMonedaRaport.Add("1")
                                Case "euro"
                                    arrayMonedeCunoscute.Add(moneda.ToLower)
                                    arrayMonedaStandard.Add("euro")
                                    arrayMonedaRaport.Add("1")
                                ' A custom rate is recorded against euro or lei depending on the
                                ' combo box. That comparison is case-insensitive under Option
                                ' Compare Text.
                                Case "raport"
                                    If frmMoneda.cboMon.Text = "euro" Then
                                        arrayMonedeCunoscute.Add(moneda.ToLower)
                                        arrayMonedaStandard.Add("euro")
                                        arrayMonedaRaport.Add(VMoneyRate)
                                    Else
                                        arrayMonedeCunoscute.Add(moneda.ToLower)
                                        arrayMonedaStandard.Add("lei")
                                        arrayMonedaRaport.Add(VMoneyRate)
                                    End If
                            End Select
                            frmMoneda.Dispose()
                        Else
                            Eroare = ""
                            frmMoneda.Dispose()
                            tran.Rollback()
                            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
                            Return False
                        End If
                    End If

                    ' Looked up again because the entry may have just been appended. The price is
                    ' multiplied by the stored ratio: with currency usd at rate 4.5, a price of 10
                    ' becomes 45. The currency name saved with the price is still the original
                    ' one.
                    monIdx = arrayMonedeCunoscute.IndexOf(moneda.ToLower)
                    pret = pret * CDec(arrayMonedaRaport(monIdx))

#Region "--- ----"

                    ' The supplier is looked up only when the name differs from the previous row,
                    ' so consecutive rows for one supplier reuse codP. Under Option Compare Text,
                    ' "Abc" followed by "ABC" also counts as the same supplier.
                    If partener <> lastPartener Then

                        lastPartener = partener
                        codP = addPart(partener, cnn, tran)

                    End If

                    Dim UtiExistent As Boolean = False

                    codU = addUtiOfe(Utilaj, Um, codP, cod, UtiExistent, cnn, tran)
                    addPret(pret, codU, moneda, UtiExistent, Data, cnn, tran)

#End Region

                Next

                ImportOK = True
                ' The highest code is saved before the commit; if saving throws, the Catch below
                ' rolls the whole import back.
                clsGetCod.SalvareCod(_datatorCodLocal.codMaxim)
                tran.Commit()

                System.Windows.Forms.MessageBox.Show("Operatiunea de import a ofertelor s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Catch ex As Exception
                tran.Rollback()
                bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
                ' Shows the last supplier and equipment names processed, which points at the row
                ' that failed.
                MsgBox("Structura fisierului selectat este incorecta !" & vbCrLf & partener & " --- " & Utilaj & vbCrLf & ex.Message)
                ImportOK = False
            End Try
        Finally
            cnn.Close()
        End Try

        Return ImportOK
    End Function

    ''' <summary>
    ''' Returns the code of an existing price with the same amount, offer and currency and a date on
    ''' or after Data. Otherwise it inserts a new price under the next counter value and returns
    ''' that code. Only the currency goes through an SQL parameter; the numbers and date are
    ''' embedded as text from VirgulaInPunctDec and DataInString.
    ''' </summary>
    Private Function addPret(ByVal pret As Decimal, ByVal codUtilajOferta As Long, ByVal moneda As String, ByRef UtiExistent As Boolean, ByVal Data As DateTime, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As Long

        ' Years 1900 and below or 2100 and above are replaced by today. A default DateTime, for
        ' example with year 1, is therefore stored as today's date.
        If Data.Year <= 1900 OrElse Data.Year >= 2100 Then
            Data = DateTime.Today()
        End If

        Dim codPret As Long
        Dim cmdText As String

        cmdText = " SELECT codPretUtilajOferta FROM PretUtilajOferta  WHERE Pret = " & GarneTo.Utilitare.utilDB.VirgulaInPunctDec(pret) & "       AND codUtilajOferta = " & codUtilajOferta & " AND  Moneda = @Moneda AND Data >= " & Optim.DataInString(Data)
        Using cmdSelect As New SqlCommand(cmdText, cnn, tran)
            cmdSelect.Parameters.AddWithValue("@Moneda", moneda)
            ' Long.MinValue serves as the not-found marker that the next check tests for.
            codPret = Optim.getLongValue(cmdSelect.ExecuteScalar(), Long.MinValue)
        End Using

        If codPret = Long.MinValue Then
            _datatorCodLocal.codPretUtilajOferta += 1
            lastCMo = codUtilajOferta

            cmdText = "INSERT INTO PretUtilajOferta(codPretUtilajOferta, codUtilajOferta, Data, Pret, Moneda )" & _
                                          "VALUES(" & _datatorCodLocal.codPretUtilajOferta & ", " & codUtilajOferta & ", " & Optim.DataInString(Data) & ", " & GarneTo.Utilitare.utilDB.VirgulaInPunctDec(pret) & ", @Moneda)"

            Using cmdInsert As New SqlCommand(cmdText, cnn, tran)
                cmdInsert.Parameters.AddWithValue("@Moneda", moneda)
                cmdInsert.ExecuteNonQuery()
            End Using
            countPret += 1
            Return _datatorCodLocal.codPretUtilajOferta
        Else
            Return codPret
        End If

    End Function

    ''' <summary>
    ''' Matches an existing offer on name, unit and partner only. codEx is not part of the match, so
    ''' a later row with the same equipment but a different code reuses the first record.
    ''' UtiExistent reports whether the offer already existed.
    ''' </summary>
    Private Function addUtiOfe(ByVal utilaj As String, ByVal Um As String, ByVal codPartener As Long, ByVal codEx As String, ByRef UtiExistent As Boolean, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As Long
        Dim codU As Long
        Dim cmdText As String

        cmdText = "SELECT codUtilajOferta FROM UtilajOferta WHERE Denumire = '" & utilaj & "' AND UM = '" & Um & "' AND codPartener = " & codPartener

        codU = Optim.getLongValue(executeScalar(cmdText, cnn, tran), Long.MinValue)

        If codU = Long.MinValue Then
            _datatorCodLocal.codUtilajOferta += 1

            cmdText = "INSERT INTO UtilajOferta(codUtilajOferta, codEx, codPartener, Denumire, UM ) " & _
                                        "VALUES(" & _datatorCodLocal.codUtilajOferta & ", " & codEx & ", " & codPartener & ", '" & utilaj & "', '" & Um & "')"
            executeNonQuery(cmdText, cnn, tran)
            countMo += 1
            UtiExistent = False

            Return _datatorCodLocal.codUtilajOferta
        Else
            UtiExistent = True
            Return codU
        End If
    End Function

    ''' <summary>
    ''' Matches suppliers by exact name among partners with attribute F. A new one is inserted with
    ''' an empty address and locality "necunoscut".
    ''' </summary>
    Private Function addPart(ByVal partener As String, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As Long
        Dim codP As Long
        Dim cmdText As String

        cmdText = "SELECT codPartener FROM Parteneri WHERE Denumire = '" & partener & "' AND Atribute = 'F'"

        codP = Optim.getLongValue(executeScalar(cmdText, cnn, tran), Long.MinValue)

        If codP = Long.MinValue Then
            _datatorCodLocal.codPartener += 1

            cmdText = "INSERT INTO Parteneri(codPartener, Denumire, Atribute,Adresa,Localitate) VALUES(" & _datatorCodLocal.codPartener & ", '" & partener & "', 'F','', 'necunoscut')"
            executeNonQuery(cmdText, cnn, tran)
            countP += 1
            Return _datatorCodLocal.codPartener
        Else
            Return codP
        End If

    End Function

    ''' <summary>
    ''' Removes double and single quotes and joins ". -" into ".-". The Nothing check runs after the
    ''' replacements, so callers always get a string they can Trim and concatenate.
    ''' </summary>
    Private Function OptimizareStrForSql(ByVal strForSql As String) As String
        strForSql = Replace(strForSql, Chr(34), "")
        strForSql = Replace(strForSql, Chr(39), "")

        strForSql = Replace(strForSql, ". -", ".-")

        If strForSql Is Nothing Then
            Return String.Empty
        Else
            Return strForSql
        End If
    End Function

    ''' <summary>
    ''' The ratios here are the string "1", while rates added later are Double. CDec in Importa
    ''' converts either form.
    ''' </summary>
    Private Sub fillMonedeCunoscute(ByRef arrMoneda As ArrayList, ByRef arrMonedaStandard As ArrayList, ByRef arrMonedaRaport As ArrayList)
        Dim defaultCurr As String

        defaultCurr = "lei"

        arrMoneda.Add("euro")
        arrMonedaStandard.Add("euro")
        arrMonedaRaport.Add("1")

        arrMoneda.Add("lei")
        arrMonedaStandard.Add("lei")
        arrMonedaRaport.Add("1")

    End Sub

    ''' <summary>
    ''' In shared mode one code comes from clsGetCod without touching the transaction. Otherwise
    ''' each table's maximum is read through the open transaction, so it runs on the same connection
    ''' and transaction as the inserts that follow.
    ''' </summary>
    Private Sub getCoduri(ByVal cnn As SqlConnection, ByVal tran As SqlTransaction)
        If clsGetCod.MergePeCodUnic Then
            _datatorCodLocal.codGeneral = New clsGetCod("", "").getCod() - 1
        Else
            _datatorCodLocal.codPartener = New clsGetCod("Parteneri", "codPartener", cnn, tran).getCodMax() - 1
            _datatorCodLocal.codUtilajOferta = New clsGetCod("UtilajOferta", "codUtilajOferta", cnn, tran).getCodMax() - 1
            _datatorCodLocal.codPretUtilajOferta = New clsGetCod("PretUtilajOferta", "codPretUtilajOferta", cnn, tran).getCodMax() - 1
        End If
    End Sub

End Class
