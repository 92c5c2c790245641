' Reads offer spreadsheets (xls, or xlsx as a fallback) into a typed dataset of material-offer
' rows, each flagged with a validation error and message, then writes those rows to the database
' inside a single SQL transaction. FillDataSetImportOferteMatExcel is shared and runs first;
' Importa takes its MaterialOferta table and, per row, resolves the currency, then finds or
' inserts a supplier (addPart), a material offer (addMatOfe) and a price (addPret). New keys come
' from counters in _datatorCodLocal, seeded by getCoduri before the loop and persisted through
' clsGetCod.SalvareCod just before commit. Option Compare Text makes the string comparisons and
' Select Case below case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Excel

Partial Public Class ImportOferteXLS

    ''' <summary>
    ''' Material-offer code of the most recent price row inserted by addPret.
    ''' </summary>
    Private lastCMo As Long
    ''' <summary>
    ''' Holds the last key used for each target table; each add method increments the relevant
    ''' property before inserting, so the value after increment is the new key. When
    ''' clsGetCod.MergePeCodUnic is true, every property reads and writes _codGeneral, so partners,
    ''' material offers and prices draw from one shared sequence.
    ''' </summary>
    Private Class clsGetCodLocal
        Private _codPartener As Long
        Private _codMaterialOferta As Long
        Private _codPretMaterialOferta As Long
        Private _codGeneral As Long

        ''' <summary>
        ''' In shared-sequence mode, incrementing this also advances what codMaterialOferta and
        ''' codPretMaterialOferta return, because all three map to _codGeneral.
        ''' </summary>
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
        Public Property codMaterialOferta() As Long
            Get
                If clsGetCod.MergePeCodUnic Then
                    Return _codGeneral
                Else
                    Return _codMaterialOferta
                End If
            End Get
            Set(ByVal value As Long)
                If clsGetCod.MergePeCodUnic Then
                    _codGeneral = value
                Else
                    _codMaterialOferta = value
                End If
            End Set
        End Property
        Public Property codPretMaterialOferta() As Long
            Get
                If clsGetCod.MergePeCodUnic Then
                    Return _codGeneral
                Else
                    Return _codPretMaterialOferta
                End If
            End Get
            Set(ByVal value As Long)
                If clsGetCod.MergePeCodUnic Then
                    _codGeneral = value
                Else
                    _codPretMaterialOferta = value
                End If
            End Set
        End Property
        ''' <summary>
        ''' Only meaningful in shared-sequence mode; setting it otherwise throws, so getCoduri sets
        ''' it only inside the MergePeCodUnic branch.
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
        ''' Highest of the four stored counters, handed to clsGetCod.SalvareCod after a successful
        ''' import; e.g. partner 10, material 25, price 40 and general 0 give 40.
        ''' </summary>
        Public ReadOnly Property codMaxim() As Long
            Get
                Return Math.Max(Math.Max(Math.Max(_codPartener, _codMaterialOferta), _codPretMaterialOferta), _codGeneral)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Counters live on the instance, but getCoduri re-seeds them at the start of every Importa
    ''' call.
    ''' </summary>
    Private _datatorCodLocal As New clsGetCodLocal

    ''' <summary>
    ''' countP, countMo and countPret go up by one for each row actually inserted by addPart,
    ''' addMatOfe and addPret; rows matched to existing records are not counted.
    ''' </summary>
    Private countP, countMo, countPret, countLinii As Integer

    Private data As DateTime
    Private cale As String
    Private bgw As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Importa calls bgw.ReportProgress for every row, so bgw must be non-null and have
    ''' WorkerReportsProgress enabled, otherwise ReportProgress throws and the import rolls back.
    ''' </summary>
    Public Sub New(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal cale As String)
        Me.bgw = bgw
        Me.cale = cale
    End Sub

    ''' <summary>
    ''' Builds the dataset without touching the database; any failure to open or recognise the file
    ''' shows a message and returns an empty dataset rather than throwing.
    ''' </summary>
    Public Shared Function FillDataSetImportOferteMatExcel(ByVal caleExcel As String) As dsImportResurseXLS
        Dim dsIRX As New dsImportResurseXLS

        Dim excelReader As IExcelDataReader = Nothing
        Dim fs As System.IO.FileStream
        ' Opens read-only; a missing or locked file shows the full exception text and ends here.
        Try
            fs = System.IO.File.Open(caleExcel, IO.FileMode.Open, IO.FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show("Fisierul nu poate fi deschis pentru citire" & vbCrLf & vbCrLf & ex.ToString)
            Return dsIRX
        End Try

        Try
            ' The binary (xls) reader is tried first and its exceptions are swallowed so other
            ' formats fall through to the next attempt.
            excelReader = ExcelReaderFactory.CreateBinaryReader(fs)
        Catch
        End Try

        ' The stream is closed and reopened before the OpenXml attempt so the second reader starts
        ' from a fresh stream rather than one the binary reader already read from.
        If excelReader Is Nothing OrElse excelReader.ExceptionMessage IsNot Nothing Then
            fs.Close()
            fs = System.IO.File.Open(caleExcel, IO.FileMode.Open, IO.FileAccess.Read)
            Try
                excelReader = ExcelReaderFactory.CreateOpenXmlReader(fs)
            Catch
            End Try
        End If

        ' Both readers failed, so the user is told to save as xls and the empty dataset is
        ' returned.
        If excelReader Is Nothing Then
            MessageBox.Show("Acest tip de fisier nu poate fi citit de aplicatie." & vbCrLf & "Va trebui sa il salvati in format Excel (xls)")
            fs.Close()
            Return dsIRX
        End If

        ' Column values below are looked up by header text, so headers must match the names used
        ' here; a missing column simply leaves that field at its initial value.
        excelReader.IsFirstRowAsColumnNames = True

        Dim Text As String = ""

        Dim dublu As Decimal = 0
        Dim msgm As msgMoneda

        ' The whole workbook is materialised before the reader is closed, so the loops below work
        ' purely on in-memory tables.
        Dim ds As DataSet = excelReader.AsDataSet
        excelReader.Close()

        For Each dt As DataTable In ds.Tables

            ' Each worksheet becomes one table; its name is stored with every row so errors can be
            ' traced back to the sheet.
            Dim denFile As String = dt.TableName
            Dim counter As Integer = 0
            ' counter numbers the data rows starting at 1, after the header row has already become
            ' column names.
            For Each linie As DataRow In dt.Select()
                counter += 1

                ' Data row 1 is skipped; with a header and three data rows, only the rows with
                ' counter 2 and 3 are added.
                If counter >= 2 Then
                    Dim caen As String = "               ".Trim
                    If dt.Columns.Contains("CAEN               ".Trim) Then
                        caen = "               ".Trim & utilDB.OptimizareStrForSql(linie("CAEN               ".Trim).ToString, True)
                    End If
                    Dim cod As String = "                ".Trim
                    If dt.Columns.Contains("Cod                ".Trim) Then
                        cod = ("                ").Trim & utilDB.OptimizareStrForSql(linie("Cod                ".Trim).ToString, True)
                    End If

                    Dim furnizor As String = ("           ").Trim
                    If dt.Columns.Contains("Furnizor           ".Trim) Then
                        furnizor = ("           ").Trim & utilDB.OptimizareStrForSql(linie("Furnizor           ".Trim).ToString, True)
                    End If
                    Dim material As String = ("           ").Trim
                    If dt.Columns.Contains("Material           ".Trim) Then
                        material = ("           ").Trim & utilDB.OptimizareStrForSql(linie("Material           ".Trim).ToString, True)
                    End If


                    Dim UM As String = ("                 ").Trim
                    If dt.Columns.Contains("UM                 ".Trim) Then
                        UM = ("                 ").Trim & utilDB.OptimizareStrForSql(linie("UM                 ".Trim).ToString, True)
                    End If

                    Dim Moneda As String = "             ".Trim
                    If dt.Columns.Contains("Moneda             ".Trim) Then
                        Moneda = ("             ").Trim & utilDB.OptimizareStrForSql(linie("Moneda             ".Trim).ToString, True)
                    End If

                    Dim Data As String = "            ".Trim
                    If dt.Columns.Contains("Data               ".Trim) Then
                        Data = ("            ").Trim & utilDB.OptimizareStrForSql(linie("Data               ".Trim).ToString, True)
                    End If

                    Dim DataExpirare As String = "    ".Trim
                    If dt.Columns.Contains("DataExpirare       ".Trim) Then
                        DataExpirare = ("    ").Trim & utilDB.OptimizareStrForSql(linie("DataExpirare       ".Trim).ToString, True)
                    End If

                    ' Filled through dataValida from the Data and DataExpirare text and stored in
                    ' the row alongside the original text.
                    Dim dtExpirare As Date
                    Dim dtAchiz As Date

                    ' Reset per row so a price from the previous row never carries over when the
                    ' Pret column is absent.
                    Text = ""
                    If dt.Columns.Contains("Pret               ".Trim) Then
                        Text = linie("Pret").ToString
                    End If
' Retry target: when parsing fails, the msgMoneda dialog shows supplier, material and raw price;
' OK without Salt replaces Text with the typed price and jumps back here to parse again, while
' Salt or Cancel keep dublu at 0 and the row is still added.
Wtext:
                    Try

                        ''validare daca e o valoare numerica
                        dublu = 0
                        If dt.Columns.Contains("Pret               ".Trim) Then
                            dublu = Optim.FormatareNumar(Text)
                        End If
                    Catch ex As Exception
                        Dim mes As String = furnizor & " -- " & material & " -- " & Text
                        msgm = New msgMoneda(Moneda, linie("Pret").ToString, mes)
                        msgm.ShowDialog()
                        If msgm.DialogResult = Windows.Forms.DialogResult.OK Then
                            If msgm.Salt Then
                                msgm.Dispose()
                            Else
                                Text = msgm.pret
                                msgm.Dispose()
                                GoTo Wtext
                            End If
                        Else
                            msgm.Dispose()
                        End If
                    End Try

                    ' Checks run in this order and only the first failure is recorded; a row
                    ' missing both Furnizor and UM gets only the Furnizor message. Invalid rows
                    ' are still added, flagged True with a message; valid rows are flagged False
                    ' with an empty message.
                    If furnizor.Trim = "" Then
                        dsIRX.MaterialOferta.AddMaterialOfertaRow(denFile, counter, caen, cod, furnizor, material, UM, dublu, Moneda, Data, dtAchiz, DataExpirare, dtExpirare, True, "Eroare: Furnizor necompletat")
                    ElseIf material.Trim = "" Then
                        dsIRX.MaterialOferta.AddMaterialOfertaRow(denFile, counter, caen, cod, furnizor, material, UM, dublu, Moneda, Data, dtAchiz, DataExpirare, dtExpirare, True, "Eroare: Material necompletat")
                    ElseIf UM.Trim = "" Then
                        dsIRX.MaterialOferta.AddMaterialOfertaRow(denFile, counter, caen, cod, furnizor, material, UM, dublu, Moneda, Data, dtAchiz, DataExpirare, dtExpirare, True, "Eroare: UM necompletata")
                    ElseIf Not dataValida(Data.Trim, dtAchiz) Then
                        dsIRX.MaterialOferta.AddMaterialOfertaRow(denFile, counter, caen, cod, furnizor, material, UM, dublu, Moneda, Data, dtAchiz, DataExpirare, dtExpirare, True, "Eroare: Data invalida")
                    ElseIf Not dataValida(DataExpirare.Trim, dtExpirare) Then
                        dsIRX.MaterialOferta.AddMaterialOfertaRow(denFile, counter, caen, cod, furnizor, material, UM, dublu, Moneda, Data, dtAchiz, DataExpirare, dtExpirare, True, "Eroare: Data Expirare invalida")
                    Else
                        dsIRX.MaterialOferta.AddMaterialOfertaRow(denFile, counter, caen, cod, furnizor, material, UM, dublu, Moneda, Data, dtAchiz, DataExpirare, dtExpirare, False, "")
                    End If

                End If
            Next
        Next
        Return dsIRX
    End Function

    ''' <summary>
    ''' All-or-nothing import: every insert uses one transaction, committed only after the last row.
    ''' Any exception, or cancelling the unknown-currency dialog, rolls everything back, reports an
    ''' interrupted state and returns False. Rows are processed regardless of the error flag set by
    ''' FillDataSetImportOferteMatExcel.
    ''' </summary>
    Public Function Importa(ByVal dtMaterialOferta As dsImportResurseXLS.MaterialOfertaDataTable) As Boolean
        Dim returnValue As Boolean = False

        ' Three parallel lists share one index: the currency name as written in the file (lower
        ' case), the standard currency it maps to, and the multiplier applied to the price.
        Dim lstDenMoneda As New ArrayList
        Dim lstSilabaStandard As New ArrayList
        Dim lstRaportMonede As New ArrayList
        Dim procent As Double
        Dim solutie As String
        Dim radio As String = "lei"
        Dim pret As Decimal
        Dim caen As Long
        Dim cpsa1 As Long

        Dim codPartener As Long
        Dim codMaterialOferta As Long
        Dim codcodSPECIFICATIE As Long
        Dim codPretMaterialOferta As Long
        Dim codUnitateSecundara As Long
        Dim codPretUnitateSecundara As Long

        Dim denPart As String = String.Empty
        Dim denMO As String = String.Empty
        Dim denSPEC As String = String.Empty
        Dim moneda As String = String.Empty
        Dim codEx As String = String.Empty
        Dim denUnitateSecundara As String
        Dim caracteristici As String

        Dim strCAEN As String
        Dim strCPSA As String

        Dim total As Integer = 0
        Dim linieCurenta As Integer = 0

        ' Opened here and closed in Finally on every path, including the early return when the
        ' user cancels.
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction()

        Try
            ''Cu ce monede lucrez?
            fillMonedeCunoscute(lstDenMoneda, lstSilabaStandard, lstRaportMonede)
            ' Must run before the loop, because every add method increments its counter before
            ' using it as a new key.
            getCoduri(cnn, tran)
            total = dtMaterialOferta.Rows.Count


            For Each rowMoOfer As dsImportResurseXLS.MaterialOfertaRow In dtMaterialOferta.Rows
                linieCurenta += 1
                bgw.ReportProgress(1, New Class_Param_Progress(total, linieCurenta, "Transfer ofertele..."))

                ' codEx is turned into a ready SQL literal: NULL when empty, otherwise quoted and
                ' trimmed; a 300-character code keeps only its first 249 characters.
                If rowMoOfer("Cod").ToString = "" Then
                    codEx = "NULL"
                Else
                    codEx = OptimizareStrForSql(rowMoOfer("Cod").ToString)
                    codEx = codEx.Trim
                    If codEx.Length > 250 Then
                        codEx = codEx.Substring(0, 249)
                    End If
                    If codEx = "" Then
                        codEx = "NULL"
                    Else
                        codEx = "'" & codEx & "'"
                    End If
                End If

                ' cpsa1 is only ever set to 0, so a CAEN value is kept only when ValidareCaenCpsa
                ' finds a CPSA row with that CAEN and CPSA 0; non-numeric, non-positive or
                ' unmatched values become 0.
                If rowMoOfer("CAEN").ToString = "" Then
                    caen = 0
                Else
                    strCAEN = OptimizareStrForSql(rowMoOfer("CAEN").ToString)
                    strCAEN = strCAEN.Trim
                    Try
                        caen = CInt(Optim.FormatareNumar(strCAEN))
                        cpsa1 = 0
                    Catch ex As Exception
                        caen = 0
                        cpsa1 = 0
                    End Try
                    If caen > 0 Then
                        If Not ValidareCaenCpsa(caen, cpsa1) Then
                            caen = 0
                            cpsa1 = 0
                        End If
                    Else
                        caen = 0
                        cpsa1 = 0
                    End If
                End If
                ''TRANSFER PARTENERI
                denPart = OptimizareStrForSql(rowMoOfer("Furnizor").ToString)
                ''

                ''TRANSFER MATERIALE OFERTA
                '' *************************
                denMO = OptimizareStrForSql(rowMoOfer("Material").ToString)
                Dim UM As String = OptimizareStrForSql(rowMoOfer("UM").ToString)
                ''
                pret = CType(rowMoOfer("Pret"), Decimal)
                Dim DataOfertaStr As Date = CType(rowMoOfer("Data"), Date)
                Dim DataExpirare As Date = CType(rowMoOfer("DataExpirare"), Date)

                ''Preiau moneda
                '' *************
                moneda = Optim.getStringValue(rowMoOfer("Moneda").ToString, "lei")
                If moneda = "" Then moneda = "lei"

                ' An unknown currency prompts once: lei or euro map at ratio 1, raport uses the
                ' ratio typed in the dialog and the standard currency chosen in cboMon. The
                ' mapping is appended to the lists, so later rows with the same currency are not
                ' prompted again.
                Dim poz As Integer = lstDenMoneda.IndexOf(moneda.ToLower())
                If poz = -1 Then
                    Dim mesaj As New msgMoneda(moneda.ToLower, True)
                    mesaj.ShowDialog()
                    If mesaj.DialogResult = Windows.Forms.DialogResult.OK Then
                        solutie = mesaj.solutie
                        procent = mesaj.raport
                        Select Case solutie.ToLower
                            Case "lei"
                                lstDenMoneda.Add(moneda.ToLower)
                                lstSilabaStandard.Add("lei")
                                lstRaportMonede.Add("1")
                            Case "euro"
                                lstDenMoneda.Add(moneda.ToLower)
                                lstSilabaStandard.Add("euro")
                                lstRaportMonede.Add("1")
                            Case "raport"
                                If mesaj.cboMon.Text = "euro" Then
                                    lstDenMoneda.Add(moneda.ToLower)
                                    lstSilabaStandard.Add("euro")
                                    lstRaportMonede.Add(procent)
                                Else
                                    lstDenMoneda.Add(moneda.ToLower)
                                    lstSilabaStandard.Add("lei")
                                    lstRaportMonede.Add(procent)
                                End If
                        End Select
                        mesaj.Dispose()
                    Else
                        strCPSA = ""
                        mesaj.Dispose()
                        tran.Rollback()
                        bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
                        Return False
                    End If
                End If

                ' Looked up again because the list may have just grown. The price is multiplied by
                ' the ratio (ratio 4.9 turns 10 into 49), while the original currency name, not
                ' the standard one, is what addPret stores.
                poz = lstDenMoneda.IndexOf(moneda.ToLower)
                pret = pret * CType(lstRaportMonede(poz), Decimal)


                If denMO.Trim <> "" Then
                    ''Aveam conditia  pret<>0. 
                    If denPart.Trim = "" OrElse moneda.Trim = "" Then
                        GoTo VerificarePartener
                    End If

                    If pret = 0 Then
                    End If
                End If

VerificarePartener:
                ''************************************************
                ''Verific existenta partenerului respectiv
                ''************************************************
                If denPart <> denSPEC Then
                    denSPEC = denPart
                    codcodSPECIFICATIE = addPart(denPart, cnn, tran)
                End If


                ' addMatOfe sets MoExistent to show whether the material offer already existed; it
                ' is then passed on to addPret.
                Dim MoExistent As Boolean = False
                codPretMaterialOferta = addMatOfe(denMO, UM, codcodSPECIFICATIE, codEx, MoExistent, caen, cpsa1, cnn, tran)
                addPret(pret, codPretMaterialOferta, moneda, MoExistent, DataOfertaStr, DataExpirare, cnn, tran)
            Next

            returnValue = True
            ' The highest key used is persisted inside the success path before commit, so a
            ' rolled-back import leaves the stored sequence unchanged.
            clsGetCod.SalvareCod(_datatorCodLocal.codMaxim)
            tran.Commit()
            MessageBox.Show("Operatiunea de import a ofertelor s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            tran.Rollback()
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            MsgBox("Structura fisierului selectat este incorecta !" & vbCrLf & denPart & " --- " & denMO & vbCrLf & ex.Message)
            returnValue = False
        Finally
            cnn.Close()
        End Try

        Return returnValue
    End Function

    ''' <summary>
    ''' Reuses an existing price row with the same price, material and currency dated on or after
    ''' the offer date; otherwise it inserts one with the next price key. Returns the key of
    ''' whichever row was reused or inserted.
    ''' </summary>
    Private Function addPret(ByVal pret As Decimal, ByVal codMaterialOferta As Long, ByVal moneda As String, ByRef MoExistent As Boolean, _
                           ByVal Data As Date, ByVal DataExpirare As Date, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As Long

        Dim dtAchizInSql As String
        ' An offer date outside years 1901 to 2099, such as an unset Date, is replaced by today's
        ' date.
        If Data.Year > 1900 AndAlso Data.Year < 2100 Then
            dtAchizInSql = Optim.DataInString(Data)
        Else
            dtAchizInSql = Optim.DataInString(Date.Today)
        End If

        ''Verificare daca avem un pret identic.
        Dim strQ As String = " SELECT codPretMaterialOferta FROM PretMaterialOferta "
        strQ &= " WHERE Pret = " & utilDB.VirgulaInPunctDec(pret) & _
        "       AND codMaterialOferta = " & codMaterialOferta & " AND  Moneda = @Moneda AND Data >= " & dtAchizInSql
        Dim cmdSelect As New SqlCommand(strQ, cnn, tran)
        cmdSelect.Parameters.AddWithValue("@Moneda", If(moneda, ""))
        ' Long.MinValue marks that the query found no row.
        Dim codPretMO As Long = Optim.getLongValue(cmdSelect.ExecuteScalar(), Long.MinValue)
        If codPretMO = Long.MinValue Then
            ''adaug un nou pret
            _datatorCodLocal.codPretMaterialOferta += 1
            lastCMo = codMaterialOferta

            ' DataMax is written as NULL when the expiry year is outside 1900 to 2100, which
            ' includes an unset expiry date.
            strQ = "INSERT INTO PretMaterialOferta(codPretMaterialOferta, codMaterialOferta, Data, Pret, Moneda, DataMax )VALUES(" & _
                    _datatorCodLocal.codPretMaterialOferta & ", " & codMaterialOferta & ", " & dtAchizInSql & ", " & _
                    utilDB.VirgulaInPunctDec(pret) & ", @Moneda," & IIf(DataExpirare.Year >= 1900 AndAlso DataExpirare.Year <= 2100, Optim.DataInString(DataExpirare), "NULL").ToString & ")"
            Dim cmdInsert As New SqlCommand(strQ, cnn, tran)
            cmdInsert.Parameters.AddWithValue("@Moneda", If(moneda, ""))
            cmdInsert.ExecuteNonQuery()
            countPret += 1
            Return _datatorCodLocal.codPretMaterialOferta
        Else
            Return codPretMO
        End If
    End Function
    ''' <summary>
    ''' Matches an existing material offer by name, unit and partner. A new one is inserted with the
    ''' next material key and the prepared codEx literal, plus one Link_MaterialOferta_CPSA row
    ''' holding the CAEN and CPSA codes (0 when not validated).
    ''' </summary>
    Private Function addMatOfe(ByVal materialOferta As String, ByVal Um As String, ByVal codPartener As Long, ByVal codEx As String, ByRef MoExistent As Boolean, _
                                    ByVal codCAEN As Long, ByVal codCPSA As Long, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As Long


        Dim strQueryS As String = "SELECT codMaterialOferta FROM MaterialOferta WHERE " & _
                                "Denumire = '" & materialOferta & "' AND UM = '" & Um & "' AND codPartener = " & codPartener
        Dim codMo As Long = Optim.getLongValue(utilDB.executeScalar(strQueryS, cnn, tran), Long.MinValue)
        If codMo = Long.MinValue Then
            ''adaug un nou material oferta
            _datatorCodLocal.codMaterialOferta += 1
            strQueryS = "INSERT INTO MaterialOferta(codMaterialOferta,codEx,codPartener, Denumire, UM ) VALUES(" & _datatorCodLocal.codMaterialOferta & ", " & codEx & ", " & codPartener & ", '" & materialOferta & "', '" & Um & "')"
            utilDB.executeNonQuery(strQueryS, cnn, tran)

            countMo += 1
            MoExistent = False
            strQueryS = "INSERT INTO Link_MaterialOferta_CPSA (codMaterialOferta,codCAEN,codCPSA) VALUES (" & _datatorCodLocal.codMaterialOferta & "," & codCAEN & "," & codCPSA & ")"
            utilDB.executeNonQuery(strQueryS, cnn, tran)

            Return _datatorCodLocal.codMaterialOferta

        Else
            MoExistent = True
            Return codMo
        End If
    End Function
    ''' <summary>
    ''' Only partners with Atribute 'F' are matched. A missing one is inserted with that attribute,
    ''' an empty address and the locality "necunoscut", using the next partner key.
    ''' </summary>
    Private Function addPart(ByVal partener As String, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As Long
        Dim strQueryS As String = "SELECT codPartener FROM Parteneri WHERE " & _
                               "Denumire = '" & partener & "' AND Atribute = 'F'"
        Dim codPart As Long = Optim.getLongValue(utilDB.executeScalar(strQueryS, cnn, tran), Long.MinValue)
        If codPart = Long.MinValue Then
            ''adaug partenerul in baza de date. nu mai facem verificare de codUic etc
            _datatorCodLocal.codPartener += 1
            strQueryS = "INSERT INTO Parteneri(codPartener, Denumire, Atribute,Adresa,Localitate) VALUES(" & _datatorCodLocal.codPartener & ", '" & partener & "', 'F','', '" & "necunoscut" & "')"
            utilDB.executeNonQuery(strQueryS, cnn, tran)
            countP += 1
            Return _datatorCodLocal.codPartener
        Else
            Return codPart
        End If
    End Function
    ''' <summary>
    ''' Runs on its own new connection object, outside the import transaction; Importa always passes
    ''' 0 as the CPSA code.
    ''' </summary>
    Private Function ValidareCaenCpsa(ByVal codCaen As Long, ByVal codCpsa As Long) As Boolean
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim nrCpsa As Integer = CInt(utilDB.executeScalar("SELECT count(codCPSA) FROM CPSA WHERE codCAEN=" & codCaen & " AND codCPSA=" & codCpsa, cnn))
        If nrCpsa > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Removes double quotes and apostrophes and turns ". -" into ".-", so O'Neil "X". - Y becomes
    ''' ONeil X.- Y; a Nothing result from Replace is turned into an empty string.
    ''' </summary>
    Private Function OptimizareStrForSql(ByVal strForSql As String) As String
        Dim returnValue As String

        returnValue = Replace(strForSql, Chr(34), "")
        returnValue = Replace(returnValue, "'", "")
        returnValue = Replace(returnValue, ". -", ".-")

        If returnValue Is Nothing Then
            returnValue = ""
        End If

        Return returnValue

    End Function

    ''' <summary>
    ''' Seeds the parallel currency lists with euro at index 0 and lei at index 1, each at ratio
    ''' "1", which Importa converts to Decimal when applying it.
    ''' </summary>
    Private Sub fillMonedeCunoscute(ByRef arrMoneda As ArrayList, ByRef arrMonedaStandard As ArrayList, ByRef arrMonedaRaport As ArrayList)
        Dim radio As String = "lei"
        arrMoneda.Add("euro")
        arrMonedaStandard.Add("euro")
        arrMonedaRaport.Add("1")

        arrMoneda.Add("lei")
        arrMonedaStandard.Add("lei")
        arrMonedaRaport.Add("1")
    End Sub
    ''' <summary>
    ''' Each counter is set one below the next free key because the add methods increment before
    ''' inserting; if getCodMax returns 101, the counter becomes 100 and the first new row gets 101.
    ''' In shared-sequence mode, a single counter is seeded from clsGetCod.getCod instead.
    ''' </summary>
    Private Sub getCoduri(ByVal cnn As SqlConnection, ByVal tran As SqlTransaction)
        If clsGetCod.MergePeCodUnic Then
            _datatorCodLocal.codGeneral = New clsGetCod("", "").getCod - 1
        Else
            _datatorCodLocal.codPartener = New clsGetCod("Parteneri", "codPartener", cnn, tran).getCodMax - 1
            _datatorCodLocal.codMaterialOferta = New clsGetCod("MaterialOferta", "codMaterialOferta", cnn, tran).getCodMax - 1
            _datatorCodLocal.codPretMaterialOferta = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta", cnn, tran).getCodMax - 1
        End If
    End Sub
End Class
