' Reads materials from Excel workbooks into a typed staging dataset, then writes the accepted rows
' into MaterialTehnologic inside one SQL transaction. FillDataSetImportMaterialeExcel is shared
' and interactive: it turns every sheet row into a MaterialTehnologic row with an error flag, and
' asks the user to correct prices or weights that do not parse. An instance is then built with the
' matching and overwrite options and the BackgroundWorker, and Importa is called with that table.
' Importa matches each row by external code or by name plus unit, then inserts it or updates it.
' New material codes come from a counter that getCoduri seeds and addMatTeh advances. With Option
' Compare Text, string comparisons such as the currency checks ignore case.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Public Class ImportMaterialeXLS

    ''' <summary>
    ''' Selects how an imported row is matched to an existing material: by the external code alone,
    ''' or by name together with unit of measure.
    ''' </summary>
    Public Enum tipIdentificareMaterial
        codEx
        denumire_um
    End Enum

    ''' <summary>
    ''' Decides what addMatTeh does when a matching material already exists: overwrite the selected
    ''' fields, or leave the record untouched.
    ''' </summary>
    Public Enum tipTratareMaterialeExistente
        suprascriere
        ignorare
    End Enum

    ''' <summary>
    ''' Outcome of addMatTeh for one row; Importa uses it to count inserts and updates.
    ''' </summary>
    Public Enum comandaMaterial
        Insert
        Update
        Ignorat
    End Enum

    Private lastCMo As Long

    ''' <summary>
    ''' Holds the running material code used for inserts. When clsGetCod.MergePeCodUnic is set,
    ''' codMaterial reads and writes the general code field; otherwise it uses the per-table field.
    ''' </summary>
    Private Class clsGetCodLocal
        Private _codMaterial As Long
        Private _codGeneral As Long

        Public Property codMaterial() As Long
            Get
                If clsGetCod.MergePeCodUnic Then
                    Return _codGeneral
                Else
                    Return _codMaterial
                End If
            End Get
            Set(ByVal value As Long)
                If clsGetCod.MergePeCodUnic Then
                    _codGeneral = value
                Else
                    _codMaterial = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Can only be set in unique-code mode; otherwise it throws, so getCoduri calls it only
        ''' inside that branch.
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
        ''' Returns the per-table field in either mode; Importa passes it to clsGetCod.SalvareCod
        ''' after all rows are processed.
        ''' </summary>
        Public ReadOnly Property codMaxim() As Long
            Get
                Return _codMaterial
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Shared by getCoduri, which seeds it, and addMatTeh, which increments it once per insert, for
    ''' the whole run of one Importa call.
    ''' </summary>
    Private ReadOnly _datatorCodLocal As New clsGetCodLocal

    ''' <summary>
    ''' Opens the file, tries the legacy binary reader, then the OpenXml reader, and loads every
    ''' sheet. Each row becomes a MaterialTehnologic row tagged with sheet name and row index. A
    ''' file that cannot be opened or read shows a message and returns the empty dataset. Rows with
    ''' an empty material or unit are kept but flagged as errors.
    ''' </summary>
    Public Shared Function FillDataSetImportMaterialeExcel(ByVal caleExcel As String) As dsImportResurseXLS
        Dim dsEroareXls As New dsImportResurseXLS

        Dim excelReader As Excel.IExcelDataReader = Nothing
        Dim fs As System.IO.FileStream

        Dim frmMon As msgMoneda


        Dim Pret As String = ""
        Dim Greutate As String = ""
        Dim PretD, GreutateD As Decimal
        PretD = 0
        GreutateD = 0

        Try
            fs = System.IO.File.Open(caleExcel, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show("Fisierul nu poate fi deschis pentru citire" & vbNewLine & vbNewLine & ex.ToString)
            Return dsEroareXls
        End Try

        Try
            'Legacy Microsoft Excel files 97-2003 (.xls)
            excelReader = Excel.ExcelReaderFactory.CreateBinaryReader(fs)
        Catch ex As Exception

        End Try
        ' A reader that was not created, or that reports an ExceptionMessage, counts as a failed
        ' binary attempt, so the OpenXml format is tried next.
        If excelReader Is Nothing OrElse Not excelReader.ExceptionMessage Is Nothing Then

            ' The binary attempt has already read from the stream, so it is closed and reopened,
            ' giving the OpenXml reader a stream that starts at the beginning.
            fs.Close()
            excelReader = Nothing
            fs = System.IO.File.Open(caleExcel, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Try
                'Microsoft Excel 2007 files (.xlsx)
                excelReader = Excel.ExcelReaderFactory.CreateOpenXmlReader(fs)
            Catch ex As Exception

            End Try
        End If
        If excelReader Is Nothing Then
            MessageBox.Show("Acest tip de fisier nu poate fi citit de aplicatie." & vbNewLine + "Va trebui sa il salvati in format Excel (xls)")
            Return dsEroareXls
        End If

        ' The first sheet row becomes the column names, which is why the fields below are looked
        ' up by header text such as Cod or Pret.
        excelReader.IsFirstRowAsColumnNames = True
        Dim ds As DataSet = excelReader.AsDataSet()
        ' AsDataSet has already loaded everything into memory, so the reader can be closed before
        ' the rows are processed.
        excelReader.Close()

        For Each dt As DataTable In ds.Tables
            Dim denumireFoaie As String = dt.TableName
            Dim index As Integer = 0
            ' index counts rows from 1. The check below skips the first data row, so the index
            ' stored with each row starts at 2.
            For Each dr As DataRow In dt.Select
                index = index + 1

                If index < 2 Then Continue For
                Dim codMateriala As String = "                ".Trim
                ' Each field keeps its default when its column is missing from the sheet, so a
                ' sheet without a column still produces rows.
                If dt.Columns.Contains("Cod                ".Trim) Then
                    codMateriala = "                ".Trim & utilDB.OptimizareStrForSql(dr("Cod                ".Trim).ToString, True)
                End If

                Dim denumire As String = "           ".Trim
                If dt.Columns.Contains("Material           ".Trim) Then
                    denumire = "           ".Trim & utilDB.OptimizareStrForSql(dr("Material           ".Trim).ToString, True)
                End If

                Dim um As String = "                 ".Trim
                If dt.Columns.Contains("UM                 ".Trim) Then
                    um = "                 ".Trim & utilDB.OptimizareStrForSql(dr("UM                 ".Trim).ToString, True)
                End If

                Dim monedaMaterial As String = "             ".Trim
                If dt.Columns.Contains("Moneda             ".Trim) Then
                    monedaMaterial = "             ".Trim & utilDB.OptimizareStrForSql(dr("Moneda             ".Trim).ToString, True)
                End If

                Dim codCaen As String = "               ".Trim
                If dt.Columns.Contains("CAEN               ".Trim) Then
                    codCaen = "               ".Trim & utilDB.OptimizareStrForSql(dr("CAEN               ".Trim).ToString, True)
                End If

' Retry point for the price. After the user enters a correction, the code jumps back here and
' parses the new value.
Repeat1:
                Try
                    Pret = ""
                    If dt.Columns.Contains("Pret               ".Trim) Then
                        Pret = dr("Pret").ToString
                    End If
                    PretD = 0
                    If dt.Columns.Contains("Pret               ".Trim) Then
                        ' PretD is reset to 0 first, so if parsing throws, or the user skips or
                        ' cancels, the row keeps a price of 0.
                        PretD = Optim.FormatareNumar(Pret)
                    End If

                Catch ex As Exception
                    Dim punct0 As String = denumire & " -- " & Pret
                    ' Shows the currency, the raw price and a label made of name and price, so the
                    ' user can tell which row failed.
                    frmMon = New msgMoneda(monedaMaterial, dr("Pret").ToString, punct0)
                    frmMon.ShowDialog()
                    If frmMon.DialogResult = Windows.Forms.DialogResult.OK Then
                        If frmMon.Salt Then
                            frmMon.Dispose()
                            Exit Try
                        Else
                            Pret = frmMon.pret
                            ' The correction is written back into the sheet row, because the retry
                            ' reads the price from dr again.
                            dr("Pret") = frmMon.pret
                            frmMon.Dispose()
                            GoTo Repeat1
                        End If
                    Else
                        ' treaba neintelegere si nu vrei sa continui
                        frmMon.Dispose()
                        Exit Try
                    End If
                End Try

' Retry point for the weight, handled the same way as the price.
Repeat2:
                Try
                    Greutate = ""
                    If dt.Columns.Contains("Greutate               ".Trim) Then
                        Greutate = dr("Greutate").ToString
                    End If
                    ' An empty weight counts as 1. If the Greutate column is missing, nothing is
                    ' parsed and GreutateD stays 0.
                    If Greutate = "" Then
                        Greutate = "1"
                    End If
                    GreutateD = 0
                    If dt.Columns.Contains("Greutate                   ".Trim) Then
                        GreutateD = Optim.FormatareNumar(Greutate)
                    End If

                Catch ex As Exception
                    Dim punct0 As String = denumire & " - greutatea: " & Greutate
                    frmMon = New msgMoneda(Greutate, punct0, msgMoneda.tipFereastra.CantitateInvalida)
                    frmMon.ShowDialog()
                    If frmMon.DialogResult = Windows.Forms.DialogResult.OK Then
                        If frmMon.Salt Then
                            frmMon.Dispose()
                            Exit Try
                        Else
                            Greutate = frmMon.pret
                            dr("Greutate") = frmMon.pret
                            frmMon.Dispose()
                            GoTo Repeat2
                        End If
                    Else
                        ' treaba neintelegere si nu vrei sa continui
                        frmMon.Dispose()
                        Exit Try
                    End If
                End Try

                ' A missing name is checked before a missing unit, so a row with both blank gets
                ' only the material error.
                If denumire.Trim = "" Then
                    dsEroareXls.MaterialTehnologic.AddMaterialTehnologicRow(denumireFoaie, index, codMateriala, denumire, um, PretD, monedaMaterial, GreutateD, codCaen, True, "Eroare: Material necompletat")
                ElseIf um.Trim = "" Then
                    dsEroareXls.MaterialTehnologic.AddMaterialTehnologicRow(denumireFoaie, index, codMateriala, denumire, um, PretD, monedaMaterial, GreutateD, codCaen, True, "Eroare: UM necompletata")
                Else
                    dsEroareXls.MaterialTehnologic.AddMaterialTehnologicRow(denumireFoaie, index, codMateriala, denumire, um, PretD, monedaMaterial, GreutateD, codCaen, False, "")
                End If

            Next dr

        Next dt

        Return dsEroareXls
    End Function

    Private ReadOnly _tipIdentificare As tipIdentificareMaterial
    Private ReadOnly _tipTratare As tipTratareMaterialeExistente

    Private ReadOnly _suprascrieCod As Boolean
    Private ReadOnly _suprascrieDenumire As Boolean
    Private ReadOnly _suprascrieUM As Boolean
    Private ReadOnly _suprascrieGreutate As Boolean
    Private ReadOnly _suprascriePretRef As Boolean
    Private ReadOnly _suprascrieCAEN As Boolean

    Private ReadOnly bgw As System.ComponentModel.BackgroundWorker


    ''' <summary>
    ''' Stores the options that Importa and addMatTeh read. bgw is called on every row through
    ''' ReportProgress, so the worker must be supplied and must allow progress reports.
    ''' </summary>
    Public Sub New(bgw As System.ComponentModel.BackgroundWorker, cale As String, tipIdentificare As tipIdentificareMaterial, tipTratare As tipTratareMaterialeExistente, suprascrieCod As Boolean, suprascrieDenumire As Boolean, suprascrieUM As Boolean, suprascrieGreutate As Boolean, suprascriePretRef As Boolean, suprascrieCAEN As Boolean)
        Me.bgw = bgw
        Me.cale = cale
        _tipIdentificare = tipIdentificare
        _tipTratare = tipTratare

        _suprascrieCod = suprascrieCod
        _suprascrieDenumire = suprascrieDenumire
        _suprascrieUM = suprascrieUM
        _suprascrieGreutate = suprascrieGreutate
        _suprascriePretRef = suprascriePretRef
        _suprascrieCAEN = suprascrieCAEN
    End Sub

    Private countP As Integer
    Private countMo As Integer
    Private countPret As Integer
    Private countLinii As Integer

    Private data As Date
    Private cale As String


    ''' <summary>
    ''' Imports every row of the staging table in one transaction. For each row it resolves the code
    ''' and CAEN, computes a reference-price factor per CAEN, and converts the price through the
    ''' known currency lists. It then calls addMatTeh to insert or update. It returns True after
    ''' commit. It returns False when the user cancels a currency dialog or any exception occurs;
    ''' both paths roll back everything.
    ''' </summary>
    Public Function Importa(dtMaterialTehnologic As dsImportResurseXLS.MaterialTehnologicDataTable) As Boolean

        'Arraylist-urile de mai jos retin monedele intalnite in documentele furnizorilor si datele necesare conversiei in moneda standard (euro sau lei)
        Dim valoriMocunoscute As New ArrayList
        ' The three lists run in parallel: the same position holds a currency name, the standard
        ' currency it maps to (lei or euro), and the multiplier into that standard.
        Dim valoriMostandard As New ArrayList
        Dim valoriCoeficMo As New ArrayList

        Dim lvItem As ListViewItem
        Dim monedaStandard As String = "lei"

        ' These locals hide the fields with the same names, so the progress reports use the
        ' per-call counts.
        Dim countMo As Integer = 0
        Dim countP As Integer = 0

        Dim codMaterial As String
        Dim codexistent As Long
        Dim denumire As String = String.Empty
        Dim um As String

        Dim rezultat As Boolean = False

        Dim codCaen As Long
        Dim codCpsa As Long

        Dim moneda As String = String.Empty
        Dim raport As Double
        Dim cursSelectat As String

        Dim rez As String

        Dim pretMaterial, greutateMaterial As Decimal

        Dim count As Integer = 0
        Dim crtCount As Integer = 0

        Dim pretRefMaterial As Decimal


        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction
        Try

            fillMonedeCunoscute(valoriMocunoscute, valoriMostandard, valoriCoeficMo)
            ' Seeds the code counter on the same connection and transaction that the inserts use.
            getCoduri(cnn, tran)

            count = dtMaterialTehnologic.Rows.Count
            Dim isVersiuneLucrata As Boolean = False
            ' Cache key for the reference-price factor. With isVersiuneLucrata False the first row
            ' always computes it; later rows recompute only when their CAEN differs from the
            ' previous one.
            Dim codCaenLucrat As Long = -1

            Dim cs As Decimal
            Dim prefixData As Integer = Optim.getIntegerValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune"))

            Dim dataCursEuro As Date
            dataCursEuro = Optim.getDateValue(utilDB.executeScalar("SELECT DataPretRef FROM Versiune"))
            ' Euro rate for the reference date. It is applied only to prices whose standard
            ' currency is euro.
            cs = ClasaCursEuro.GetLastCurs(dataCursEuro, cnn, tran).curs
            For Each row As dsImportResurseXLS.MaterialTehnologicRow In dtMaterialTehnologic.Rows

                crtCount = crtCount + 1
                bgw.ReportProgress(1, New Class_Param_Progress(count, crtCount, "Transfer materialele..."))

                ' Without a code, the row is skipped unless matching is by name and unit. In that
                ' case the code is stored as the SQL literal NULL.
                If row("Cod").ToString = "" Then
                    If _tipIdentificare <> tipIdentificareMaterial.denumire_um Then
                        Continue For
                    Else
                        codMaterial = "NULL"
                    End If
                Else
                    codMaterial = OptimizareStrForSql(row("Cod").ToString)
                    codMaterial = codMaterial.Trim
                    ' Codes are cut to 250 characters, then wrapped in quotes so they can go
                    ' straight into the SQL text.
                    If codMaterial.Length > 250 Then codMaterial = codMaterial.Substring(0, 250)
                    If codMaterial = "" Then
                        If _tipIdentificare <> tipIdentificareMaterial.denumire_um Then
                            Continue For
                        Else
                            codMaterial = "NULL"
                        End If
                    Else
                        codMaterial = "'" & codMaterial & "'"
                    End If
                End If


                If row("CAEN").ToString = "" Then
                    ' Blank, unparsable or unvalidated CAEN values fall back to 99, following the
                    ' convention in the code's own note. Zero or negative values become 0. codCpsa
                    ' is always 0 here.
                    codCaen = 99 ' altual conventie: NM = 99
                Else
                    Dim codCaenStr As String = OptimizareStrForSql(row("CAEN").ToString)
                    codCaenStr = codCaenStr.Trim
                    Try
                        codCaen = CInt(Optim.FormatareNumar(codCaenStr))
                        codCpsa = 0
                    Catch ex As Exception
                        codCaen = 99
                        codCpsa = 0
                    End Try
                    If codCaen > 0 Then
                        ' A positive CAEN is kept only if the pair (CAEN, 0) exists in CPSA;
                        ' otherwise it falls back to 99.
                        If Not ValidareCaenCpsa(codCaen, codCpsa) Then
                            codCaen = 99 ' altual conventie: NM = 99
                            codCpsa = 0
                        End If
                    Else
                        codCaen = 0
                        codCpsa = 0
                    End If
                End If

                ' Example: rows with CAEN 15, 15, 20 run these queries for the first and third row
                ' only; the second reuses pretRefMaterial.
                If Not isVersiuneLucrata OrElse codCaen <> codCaenLucrat Then
                    Dim pret1, pret2, pret3, pret4 As Decimal

                    pret1 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [90-92] FROM CAEN WHERE codCAEN = " & codCaen, cnn, tran)) / 100D
                    pret2 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [92-97] FROM CAEN WHERE codCAEN = " & codCaen, cnn, tran)) / 100D
                    pret3 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [97-2000] FROM CAEN WHERE codCAEN = " & codCaen, cnn, tran)) / 100D
                    Dim pret6 As Decimal = 1
                    ' Columns are read only once PrefixPretRef reaches 21, 70 or 130. Below each
                    ' threshold that factor stays 1 and does not change the product.
                    If prefixData >= 21 Then
                        pret6 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [00-05] FROM CAEN WHERE codCAEN = " & codCaen, cnn, tran)) / 100D
                    End If
                    Dim pret7 As Decimal = 1
                    If prefixData >= 70 Then
                        pret7 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [05-10] FROM CAEN WHERE codCAEN = " & codCaen, cnn, tran)) / 100D
                    End If
                    Dim pret8 As Decimal = 1
                    If prefixData >= 130 Then
                        pret8 = Optim.getDecimalValue(utilDB.executeScalar("SELECT [10-15] FROM CAEN WHERE codCAEN = " & codCaen, cnn, tran)) / 100D
                    End If
                    pret4 = Optim.getDecimalValue(utilDB.executeScalar("SELECT Valoare FROM IndiceCAEN WHERE codCAEN = " & codCaen & " AND PrefixData = " & prefixData, cnn, tran)) / 100D
                    ' Each stored value is divided by 100 and the price factor is the inverse of
                    ' their product. Example: [90-92] holding 125 gives pret1 = 1.25; with every
                    ' other factor at 1, pretRefMaterial = 1 / 1.25 = 0.8.
                    pretRefMaterial = (1 / pret1) / pret2 / pret3 / pret6 / pret7 / pret8 / pret4
                    isVersiuneLucrata = True
                    codCaenLucrat = codCaen
                End If

                denumire = OptimizareStrForSql(row("Material").ToString)
                um = OptimizareStrForSql(row("UM").ToString)

                ' A price or weight that cannot convert throws into the outer Catch, which rolls
                ' back the whole import.
                pretMaterial = CType(row("Pret").ToString, Decimal)
                greutateMaterial = CType(row("Greutate").ToString, Decimal)
                moneda = Optim.getStringValue(row("Moneda").ToString, "lei")

                If moneda = "" Then moneda = "lei"
                ' Currency names are stored lower-cased, so lookups lower-case the row value too.
                ' A blank currency counts as lei.
                Dim pozMo As Integer = valoriMocunoscute.IndexOf(moneda.ToLower)

                ' sincronizare moneda - nu este in lista
                If pozMo = -1 Then
                    'verifica daca moneda este cunoscuta (exista cursul ei in tabela MonedaCurs
                    Dim frmMonImp As New msgMoneda(moneda.ToLower, True)
                    ' An unknown currency opens a dialog. The answer is added to the parallel
                    ' lists, so later rows in the same currency do not ask again.
                    frmMonImp.ShowDialog()

                    If frmMonImp.DialogResult = DialogResult.OK Then
                        rez = frmMonImp.solutie
                        raport = CDbl(frmMonImp.raport)
                        Select Case rez.ToLower
                            Case "lei"
                                'adauga moneda in lista de monede gasite pentru oferta curenta
                                valoriMocunoscute.Add(moneda.ToLower)
                                valoriMostandard.Add("lei")
                                valoriCoeficMo.Add("1")
                            Case "euro"
                                'adauga moneda in lista de monede gasite pentru oferta curenta
                                valoriMocunoscute.Add(moneda.ToLower)
                                valoriMostandard.Add("euro")
                                valoriCoeficMo.Add("1")
                            ' With raport, the dialog's ratio becomes the multiplier, and the
                            ' currency chosen in its combo decides whether the standard is euro or
                            ' lei.
                            Case "raport"
                                'adauga moneda in lista de monede gasite pentru oferta curenta
                                If frmMonImp.cboMon.Text = "euro" Then
                                    valoriMocunoscute.Add(moneda.ToLower)
                                    valoriMostandard.Add("euro")
                                    valoriCoeficMo.Add(raport)
                                Else
                                    valoriMocunoscute.Add(moneda.ToLower)
                                    valoriMostandard.Add("lei")
                                    valoriCoeficMo.Add(raport)
                                End If

                        End Select
                        frmMonImp.Dispose()

                    Else
                        ' Cancelling the dialog stops the whole import: the transaction is rolled
                        ' back and False is returned. The Finally block still closes the
                        ' connection.
                        cursSelectat = ""
                        frmMonImp.Dispose()
                        tran.Rollback()
                        bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
                        Return False
                    End If

                End If
                ' Looked up again because a currency added just above now sits at the end of the
                ' lists.
                pozMo = valoriMocunoscute.IndexOf(moneda.ToLower)

                '30.09.2015 - pret modificat
                pretMaterial *= CDec(valoriCoeficMo.Item(pozMo))

                ' Example: 100 in a currency mapped to lei with ratio 4.5 becomes 450; with
                ' pretRefMaterial 0.8 the stored Pret449 is 360. For a euro-standard currency, 100
                ' × 0.8 is further multiplied by the euro rate cs.
                Dim cm = addMatTeh(denumire, um, codMaterial, codCaen, codCpsa, greutateMaterial, pretMaterial * pretRefMaterial * CDec(IIf(valoriMostandard.Item(pozMo).ToString <> "lei", cs, 1)), cnn, tran)

                ' Ignorat results change neither counter.
                If cm = comandaMaterial.Insert Then
                    countP = countP + 1
                    bgw.ReportProgress(2, New Class_Param_Progress(countMo, countP, "Transfer materialele..."))
                ElseIf cm = comandaMaterial.Update Then
                    countMo = countMo + 1
                    bgw.ReportProgress(2, New Class_Param_Progress(countMo, countP, "Transfer materialele..."))
                End If

            Next

            rezultat = True

            ' The last code used is saved before commit, so it is kept only if the commit
            ' succeeds.
            clsGetCod.SalvareCod(_datatorCodLocal.codMaxim)

            tran.Commit()
            ' Reference prices are regenerated only after a successful commit, using the date and
            ' prefix from Versiune.
            calculPretRef()
            MessageBox.Show("Operatiunea de import a ofertelor s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            tran.Rollback()
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            MsgBox("Structura fisierului selectat este incorecta !" + vbCrLf + denumire + vbCrLf + ex.Message)
            rezultat = False
        Finally
            cnn.Close()
        End Try

        Return rezultat

    End Function

    ''' <summary>
    ''' Finds existing materials by the chosen identification. With no match it inserts the material
    ''' and its CAEN/CPSA link under the next counter code. With a match and overwrite mode, it
    ''' updates the lowest matching code with the selected fields. codEx arrives already quoted, or
    ''' as NULL.
    ''' </summary>
    Private Function addMatTeh(ByVal denumireMaterial As String, ByVal UM As String, ByVal codEx As String, ByVal codCAEN As Long, ByVal codCPSA As Long, ByVal greutate As Decimal, ByVal pret449 As Decimal, ByVal cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction) As comandaMaterial
        Dim lWhere As String = ""
        Dim comandaSql As String

        If codEx = "" Then codEx = "NULL"

        If _tipIdentificare = tipIdentificareMaterial.codEx Then
            ' When matching by code, a row without a code cannot be matched and is ignored without
            ' touching the database.
            If codEx = "NULL" Then
                Return comandaMaterial.Ignorat
            Else
                lWhere = " WHERE codEx=" & codEx
            End If
        ElseIf _tipIdentificare = tipIdentificareMaterial.denumire_um Then
            lWhere = " WHERE Denumire = '" & denumireMaterial & "'" & " AND Um = '" & UM & "'"
        End If

        comandaSql = "SELECT COUNT(*) FROM MaterialTehnologic " & lWhere

        Dim nrMateriale As Long = CInt(utilDB.executeScalar(comandaSql, cnn, tran))

        If nrMateriale = 0 Then
            ' The counter is incremented before use, so the new material gets the value right
            ' after the last one handed out.
            _datatorCodLocal.codMaterial += 1
            ' nu exista in baza de date - trebuie inserata
            comandaSql = "INSERT INTO MaterialTehnologic(codMaterial, codEx, Denumire, Um, Greutate, Pret449, Vagonabil) VALUES(" & _datatorCodLocal.codMaterial & ", " & codEx & ", '" & denumireMaterial & "', '" & UM & "'," & utilDB.VirgulaInPunctDec(greutate) & "," & utilDB.VirgulaInPunctDec(pret449) & ", CAST(1 AS BIT))"
            utilDB.executeNonQuery(comandaSql, cnn, tran)
            comandaSql = "INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial,codCAEN,codCPSA) VALUES (" & _datatorCodLocal.codMaterial & "," & codCAEN & "," & codCPSA & ")"
            utilDB.executeNonQuery(comandaSql, cnn, tran)
            Return comandaMaterial.Insert
        Else
            If _tipTratare = tipTratareMaterialeExistente.suprascriere Then
                ' When several rows match, only the one with the lowest codMaterial is updated.
                comandaSql = " SELECT MIN(codMaterial) As codMaterial FROM MaterialTehnologic " & lWhere
                Dim codMaterial As Long = utilDB.executeScalar(comandaSql, cnn, tran)
                ' The no-op assignment codMaterial=codMaterial keeps SET valid when no field is
                ' selected. Every part ends with a comma, so the last one is cut below. Example:
                ' only UM selected gives "SET codMaterial=codMaterial, UM='kg'" after trimming.
                comandaSql = " UPDATE MaterialTehnologic SET codMaterial=codMaterial," & _
                             (IIf(_suprascrieCod, " codEx=" & codEx & ",", "")).ToString & _
                             (IIf(_suprascrieDenumire, " Denumire='" & denumireMaterial & "',", "")).ToString & _
                             (IIf(_suprascrieUM, " UM='" & UM & "',", "")).ToString & _
                             (IIf(_suprascrieGreutate, " Greutate=" & utilDB.VirgulaInPunctDec(greutate) & ",", "")).ToString & _
                             (IIf(_suprascriePretRef, " Pret449=" & utilDB.VirgulaInPunctDec(pret449) & ",", "")).ToString


                comandaSql = comandaSql.Substring(0, comandaSql.Length - 1)
                comandaSql = comandaSql & " WHERE codMaterial=" & codMaterial
                utilDB.executeNonQuery(comandaSql, cnn, tran)
                ' Before the link is updated, a missing (CAEN, CPSA) pair is added to CPSA with a
                ' placeholder name.
                If _suprascrieCAEN Then
                    'verifica daca exista perechea cpsa-caen - daca nu o insereaza
                    comandaSql = " SELECT count(codCPSA) FROM CPSA WHERE codCAEN=" & codCAEN & " AND codCPSA=" & codCPSA
                    If CInt(utilDB.executeScalar(comandaSql, cnn, tran)) = 0 Then
                        comandaSql = "INSERT INTO CPSA (codCAEN,codCPSA,Denumire) VALUES  (" & codCAEN & "," & codCPSA & ",'Materiale ...')"
                        utilDB.executeNonQuery(comandaSql, cnn, tran)
                    End If

                    comandaSql = " UPDATE Link_MaterialTehnologic_CPSA SET codCAEN=" & codCAEN & ",codCPSA=" & codCPSA & " WHERE codMaterial=" & codMaterial
                    utilDB.executeNonQuery(comandaSql, cnn, tran)
                End If
            End If

            ' Also returned when existing materials are ignored, so the update counter counts
            ' every matched existing material.
            Return comandaMaterial.Update
        End If


    End Function

    ''' <summary>
    ''' Returns True when CPSA has at least one row with both codes. It runs on its own connection,
    ''' not on the import transaction.
    ''' </summary>
    Private Function ValidareCaenCpsa(ByVal codCaen As Long, ByVal codCpsa As Long) As Boolean
        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim comandaSql As String

        comandaSql = "SELECT count(codCPSA) FROM CPSA WHERE codCAEN=" & codCaen & " AND codCPSA=" & codCpsa
        If CInt(utilDB.executeScalar(comandaSql, cnn)) > 0 Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Removes double and single quotes and turns ". -" into ".-". Example: 12"x3'. - tub becomes
    ''' 12x3.- tub. A null input ends as an empty string.
    ''' </summary>
    Private Function OptimizareStrForSql(ByVal strForSql As String) As String
        strForSql = Replace(strForSql, """", "")
        strForSql = Replace(strForSql, "'", "")
        strForSql = Replace(strForSql, ". -", ".-")
        If strForSql Is Nothing Then strForSql = ""
        Return strForSql
    End Function

    ''' <summary>
    ''' Seeds the parallel lists with euro and lei, each mapped to itself with multiplier 1. Every
    ''' other currency must go through the dialog in Importa.
    ''' </summary>
    Private Sub fillMonedeCunoscute(ByRef arrMoneda As ArrayList, ByRef arrMonedaStandard As ArrayList, ByRef arrMonedaRaport As ArrayList)
        Dim monedaStandard As String = "lei"

        arrMoneda.Add("euro")
        arrMonedaStandard.Add("euro")
        arrMonedaRaport.Add("1")

        arrMoneda.Add("lei")
        arrMonedaStandard.Add("lei")
        arrMonedaRaport.Add("1")

    End Sub

    ''' <summary>
    ''' Sets the counter one below the code that clsGetCod provides, so the first insert in
    ''' addMatTeh uses exactly that code.
    ''' </summary>
    Private Sub getCoduri(cnn As SqlClient.SqlConnection, tran As SqlClient.SqlTransaction)

        If clsGetCod.MergePeCodUnic Then
            _datatorCodLocal.codGeneral = New clsGetCod("", "").getCod - 1
        Else
            _datatorCodLocal.codMaterial = New clsGetCod("MaterialTehnologic", "codMaterial", cnn, tran).getCodMax - 1
        End If


    End Sub

    ''' <summary>
    ''' Reads the reference date and prefix from Versiune and passes them to the CAEN indexing
    ''' routine to regenerate prices.
    ''' </summary>
    Private Sub calculPretRef()
        Dim datacursEuro As Date = Optim.getDateValue(utilDB.executeScalar("SELECT DataPretRef FROM Versiune"))
        Dim prefixData As Long = Optim.getLongValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune"))

        frmComponenteVariabile.IndexareCAEN.GenereazaPreturi(prefixData, datacursEuro, Nothing, False, True)
    End Sub


End Class
