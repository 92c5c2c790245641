' Exports the resource lists of an estimate set into a new workbook through the ACE OLE DB
' provider: materials, labour, equipment, transport and freight of materials. The constructor does
' all the work on the calling BackgroundWorker's thread. It collects the estimate codes, fills
' four DataTables from SQL Server, copies the materials table as the source for the freight sheet,
' creates the workbook with five sheets, checks the row limit, and then calls the five transfer
' methods in a fixed order. Each transfer method builds a positional INSERT for its sheet, maps
' source rows into a cloned table with rounded and computed values, and lets an OleDbDataAdapter
' insert them. The class fields carry the target path and the five tables between these steps, so
' a transfer only works after the constructor has filled them. Option Compare Text makes every
' string = and Select Case here ignore case, and the column-name filters rely on that.
Option Compare Text
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports System.Globalization
Imports System.ComponentModel
Imports System.Threading
Imports GarneTo.Utilitare

''' <summary>
''' Creating an instance runs the whole export; the constructor is the only non-private member. The
''' object is used only for what the constructor does: the workbook file at cale, the progress
''' reports and the message boxes.
''' </summary>
Public Class ExportLR
    ''' <summary>
    ''' Full path of the workbook. creezExcelCuSheeturi deletes and recreates this file, and every
    ''' OLE DB connection string uses it as the Data Source.
    ''' </summary>
    Dim cale As String = String.Empty
    ''' <summary>
    ''' Materials rows read from SQL Server. The transfers read Cod, Denumire, DenumireAlternativa,
    ''' UM, Cantitate, CantitateSporita, CantitateBeneficiar, PretUnitar, Moneda, Furnizor and
    ''' GreutateUnitar from it. A missing column makes Columns(name) return Nothing, and the column
    ''' filter then throws.
    ''' </summary>
    Dim tmpLstDevMat As DataTable = Nothing
    ''' <summary>
    ''' Labour rows that feed the Manopera sheet; they need the same basic columns as materials,
    ''' without weight or supplier.
    ''' </summary>
    Dim tmpLstDevMan As DataTable = Nothing
    ''' <summary>
    ''' Equipment rows that feed the Utilaje sheet; they also carry TipUtilaj.
    ''' </summary>
    Dim tmpLstDevUt As DataTable = Nothing
    ''' <summary>
    ''' Transport rows that feed the Transport sheet; they are mapped the same way as labour.
    ''' </summary>
    Dim tmpLstDevTr As DataTable = Nothing
    ''' <summary>
    ''' Copy of the materials rows, read for its freight columns DistantaFraht, PretFraht,
    ''' MonedaFraht, MijlocTransport and TipFraht. It is the only table whose schema changes after
    ''' loading.
    ''' </summary>
    Dim tmpLstDevTr_Liste As DataTable = Nothing
    ''' <summary>
    ''' Culture the worker thread had before the export switched it to en-US; the Finally block puts
    ''' it back.
    ''' </summary>
    Dim oldCI As CultureInfo

    ''' <summary>
    ''' bgw must report progress, because ReportProgress is called after each stage with a step
    ''' number rising from 1 to 11. Any exception raised inside the Try, including one from workbook
    ''' creation or a transfer, ends in the single Catch, which shows an error box instead of
    ''' rethrowing.
    ''' </summary>
    Public Sub New(ByRef bgw As BackgroundWorker, ByVal codInv As Long, ByVal cale As String)

        '--------------------------------------------
        ' La apelarea clasei este necesar numele caii
        '--------------------------------------------
        Me.cale = cale

        Dim da As SqlClient.SqlDataAdapter = Nothing

        ' The culture is switched for the whole export, and Finally restores it. The Exit Sub
        ' paths and exceptions therefore also leave the thread with its old culture.
        oldCI = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            Dim strCoduriDeviz As String
            Dim denumTabelResursaTemporar As String

            Dim strCodCuSubStructuri As String
            ' Codes of the substructures of codInv. The next line joins them with codInv itself,
            ' using ", ", to form the estimate-code list that filters every query below.
            strCodCuSubStructuri = UtilInv.getCoduriSubStructuri(codInv.ToString, False, False, "")
            strCoduriDeviz = UtilInv.getCoduriDeviz(codInv & ", " & strCodCuSubStructuri)

            ' The temporary resource table name is read once. It is passed both to fillResursaTmp
            ' and to the four SQL builders, so the temporary table is filled before any Fill below
            ' reads from it.
            denumTabelResursaTemporar = FrmSelectDB.denumTabelResursaTMP
            ' valorile de pe substructuri se incarca in TMP
            ' Atentie !! analizez denumit=denumta si tipul=novaluepath
            utilListePreturi.fillResursaTmp(denumTabelResursaTemporar, enum_TipEditor.NoValuePath, strCoduriDeviz, "")
            '
            'umplu tabelele cu resurse
            Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)

            ' cnn is never opened explicitly, so Fill opens and closes it around each query.
            tmpLstDevMat = New DataTable("TmpLstDevMat")
            Dim sqlTmpLstDevMat As String = utilListePreturi.getSQLFillMaterialeListaPreturi(strCoduriDeviz, codInv.ToString, denumTabelResursaTemporar, enum_TipEditor.NoValuePath)
            ' One adapter serves all four queries. Only its SelectCommand text is swapped before
            ' each Fill, which keeps the same connection object.
            da = New SqlDataAdapter(sqlTmpLstDevMat, cnn)
            da.Fill(tmpLstDevMat)
            bgw.ReportProgress(1, New Class_Param_Progress(11, 1, "Umplu tabel materiale..."))

            tmpLstDevMan = New DataTable("TmpLstDevMan")
            Dim sqlTmpLstDevMan As String = utilListePreturi.getSQLFillManoperaListaPreturi(strCoduriDeviz, codInv.ToString, denumTabelResursaTemporar, enum_TipEditor.NoValuePath)
            ' Labour query, run through the same adapter with new command text.
            da.SelectCommand.CommandText = sqlTmpLstDevMan
            da.Fill(tmpLstDevMan)
            bgw.ReportProgress(1, New Class_Param_Progress(11, 2, "Umplu tabel manopera..."))

            tmpLstDevUt = New DataTable("TmpLstDevUt")
            ' Equipment query; its result must include TipUtilaj for transferUtilajele.
            Dim sqlTmpLstDevUt As String = utilListePreturi.getSQLFillUtilajeListaPreturi(strCoduriDeviz, codInv.ToString, denumTabelResursaTemporar, enum_TipEditor.NoValuePath)
            da.SelectCommand.CommandText = sqlTmpLstDevUt
            da.Fill(tmpLstDevUt)
            bgw.ReportProgress(1, New Class_Param_Progress(11, 3, "Umplu tabel utilaje..."))

            tmpLstDevTr = New DataTable("TmpLstDevTr")
            ' Transport query, loaded like labour.
            Dim sqlTmpLstDevTr As String = utilListePreturi.getSQLFillTransportListaPreturi(strCoduriDeviz, codInv.ToString, denumTabelResursaTemporar, enum_TipEditor.NoValuePath)
            da.SelectCommand.CommandText = sqlTmpLstDevTr
            da.Fill(tmpLstDevTr)
            bgw.ReportProgress(1, New Class_Param_Progress(11, 4, "Umplu tabel transporturi..."))

            tmpLstDevTr_Liste = New DataTable("tmpLstDevTr_Liste")
            ' Copy replaces the table created on the line above and brings both schema and rows.
            ' The freight sheet therefore gets one row per material row, and adding PretTotalFraht
            ' to the copy later leaves tmpLstDevMat unchanged.
            tmpLstDevTr_Liste = tmpLstDevMat.Copy
            '
            bgw.ReportProgress(1, New Class_Param_Progress(11, 5, "..."))

            '-------------------------------------------------------------------------
            'Creez Excel-ul si sheeturile aferente

            '-------------------------------------------------------------------------
            'Stabilesc campurile de care am nevoie
            Dim strCreateMat As String
            Dim strCreateMan As String
            Dim strCreateUti As String
            Dim strCreateTr As String
            Dim strCreateTrMat As String
            ' Column lists for CREATE TABLE, using the provider's Memo and Number types. Every
            ' name here must match an INSERT column built by the transfer methods, including the
            ' renamed GreutateUnitaraKG, Distanta and TipTransport; otherwise the insert for that
            ' sheet fails. The extra spaces only align the lists.
            strCreateMat = "  Cod Memo, Denumire Memo, UM Memo, Cantitate Number, CantitateBeneficiar Number, PretUnitar Number, Moneda Memo, Valoare Number, Furnizor Memo,  GreutateUnitaraKG Number, GreutateTotalaTONE Number"
            strCreateMan = "  Cod Memo, Denumire Memo, UM Memo, Cantitate Number,                             PretUnitar Number, Moneda Memo, Valoare Number"
            strCreateUti = "  Cod Memo, Denumire Memo, UM Memo, Cantitate Number,                             PretUnitar Number, Moneda Memo, Valoare Number, TipUtilaj Memo"
            strCreateTr = "   Cod Memo, Denumire Memo, UM Memo, Cantitate Number,                             PretUnitar Number, Moneda Memo, Valoare Number"
            strCreateTrMat = "Cod Memo, Denumire Memo, UM Memo, GreutateUnitaraKG Number,GreutateTotalaTONE Number,PretFraht Number, MonedaFraht Memo, Distanta Number, Valoare Number, MijlocTransport Memo, TipTransport Memo"

            ' False means the path was invalid or an old file could not be deleted. Exit Sub still
            ' runs Finally, so the culture is restored.
            If creezExcelCuSheeturi(strCreateMat, strCreateMan, strCreateUti, strCreateTr, strCreateTrMat) = False Then
                bgw.ReportProgress(1, New Class_Param_Progress(11, 11, "Intrerupt..."))
                Exit Sub
            End If
            '
            bgw.ReportProgress(1, New Class_Param_Progress(11, 6, "create XLS..."))

            'verific sa nu fie prea mare
            If validareNrRes65mii() = False Then
                ' The row limit is checked only after the workbook has been created. When the
                ' check fails, a workbook with five sheets and no data rows is left at cale. This
                ' branch reports (1, 1) rather than (11, 11).
                bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
                Exit Sub
            End If

            '---transfer manopera
            Dim nrZecimalePret, nrZecimaleValoare, nrZecimaleCantitate As Integer
            ' The decimal counts are read once and passed to every transfer, so prices, values and
            ' quantities round the same way on all sheets.
            nrZecimalePret = SetariFormatare.NumarZecimalePretUnitar
            nrZecimaleValoare = SetariFormatare.NumarZecimalePretTotal
            nrZecimaleCantitate = SetariFormatare.NumarZecimaleCantitate

            ' Each transfer opens its own connection and writes its sheet completely before the
            ' next starts. An exception in a later transfer therefore leaves the earlier sheets
            ' filled in the file.
            transferManopera(nrZecimalePret, nrZecimaleValoare, nrZecimaleCantitate)
            bgw.ReportProgress(1, New Class_Param_Progress(11, 7, "Transfer manopera..."))

            '--transfer materiale
            transferMaterialele(nrZecimalePret, nrZecimaleValoare, nrZecimaleCantitate)
            bgw.ReportProgress(1, New Class_Param_Progress(11, 8, "Transfer materialele..."))

            '--transfer utilaje
            transferUtilajele(nrZecimalePret, nrZecimaleValoare, nrZecimaleCantitate)
            bgw.ReportProgress(1, New Class_Param_Progress(11, 9, "Transfer utilajele..."))

            '--transfer transport
            transferTransportul(nrZecimalePret, nrZecimaleValoare, nrZecimaleCantitate)
            bgw.ReportProgress(1, New Class_Param_Progress(11, 10, "Transfer transporturile..."))

            ' The freight sheet is written last. Its method adds a column to tmpLstDevTr_Liste, so
            ' it runs once per instance.
            transferTransportulMateriale(nrZecimalePret, nrZecimaleValoare, nrZecimaleCantitate)
            bgw.ReportProgress(1, New Class_Param_Progress(11, 11, "Transfer..."))

            ' Reached only when all five transfers returned without an exception.
            MessageBox.Show("Lista de resurse a fost exportata cu succes!", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        Catch ex As Exception
            ' Progress is reset with (1, 1), and the exception is handed to the error box together
            ' with the user message.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Export intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True,
                                                 "Export esuat!",
                                                 "Export esuat! Luati legatura cu serviciul tehnic GarneTo!",
                                                 ex)
        Finally
            '
            Thread.CurrentThread.CurrentCulture = oldCI
        End Try
        '------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Writes the Materiale sheet. The INSERT text starts with the markers zzz and yyy. Each
    ''' accepted column replaces zzz with "Name, zzz" and yyy with "?, yyy", and adds a matching
    ''' parameter. Valoare and GreutateTotalaTONE are then appended, the markers are stripped, and
    ''' Update inserts one row per material.
    ''' </summary>
    Private Sub transferMaterialele(ByVal nrZecimalePret As Integer, ByVal nrZecimaleValoare As Integer, ByVal nrZecimaleCantitate As Integer)
        Dim con As New OleDbConnection
        con.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = " & cale & "; " & "Extended Properties='Excel 12.0;HDR=1';"
        ' The select text is empty because only InsertCommand is used. Update opens and closes con
        ' itself.
        Dim da As New OleDbDataAdapter("", con)
        ' Example of how the text grows. After Cod and Denumire it reads (Cod, Denumire, zzz)
        ' VALUES (?, ?, yyy), and removing ", zzz" and ", yyy" later leaves (Cod, Denumire) VALUES
        ' (?, ?). Because Valoare is always appended, each marker always has a ", " in front to
        ' remove.
        da.InsertCommand = New OleDbCommand("INSERT INTO [Materiale] (zzz) VALUES (yyy)", con)

        ' Columns are visited in the source table's order, and the name and the parameter are
        ' added in the same pass. OLE DB binds ? by position, not by parameter name, so this keeps
        ' the placeholders and Parameters in the same order.
        For Each c As DataColumn In tmpLstDevMat.Columns
            ' Only the nine listed source columns pass. Each name is resolved through
            ' Columns(name).ColumnName, so the check throws if any listed column is missing, even
            ' one that is not being examined at the moment.
            If ((c.ColumnName = tmpLstDevMat.Columns("Cod").ColumnName) OrElse (c.ColumnName = tmpLstDevMat.Columns("Denumire").ColumnName) OrElse
                (c.ColumnName = tmpLstDevMat.Columns("UM").ColumnName) OrElse (c.ColumnName = tmpLstDevMat.Columns("Cantitate").ColumnName) OrElse (c.ColumnName = tmpLstDevMat.Columns("CantitateBeneficiar").ColumnName) OrElse
                (c.ColumnName = tmpLstDevMat.Columns("PretUnitar").ColumnName) OrElse (c.ColumnName = tmpLstDevMat.Columns("Moneda").ColumnName) OrElse
                (c.ColumnName = tmpLstDevMat.Columns("Furnizor").ColumnName) OrElse (c.ColumnName = tmpLstDevMat.Columns("GreutateUnitar").ColumnName)) =
                False Then
                Continue For
            End If

            ' The source column GreutateUnitar is written to the sheet column GreutateUnitaraKG.
            ' Its parameter still takes its value from GreutateUnitar in dtMateriale.
            If c.ColumnName = tmpLstDevMat.Columns("GreutateUnitar").ColumnName Then
                da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "GreutateUnitaraKG, zzz")
            Else
                da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", c.ColumnName & ", zzz")
            End If
            da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
            ' The OLE DB type follows the .NET type name of the column. Integer and floating types
            ' become Numeric, while Char, String and any unlisted type become Char of size 65536.
            ' The fourth argument of Add names the DataTable column that Update reads the value
            ' from.
            Select Case c.DataType.Name
                Case "SByte", "Byte", "Int16", "Int32", "Int64", "Single", "Double", "Decimal"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Numeric, 100, c.ColumnName)
                Case "Boolean"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Boolean, 100, c.ColumnName)
                Case "Char", "String"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 65536, c.ColumnName)
                Case "DateTime"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.DBTimeStamp, 100, c.ColumnName)
                Case Else
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 65536, c.ColumnName)
            End Select
        Next c

        ' Valoare and GreutateTotalaTONE are not in the source query. They are appended after the
        ' loop, so they are always the last two placeholders, and their columns are added to
        ' dtMateriale below.
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "Valoare, zzz")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
        da.InsertCommand.Parameters.Add("@Valoare", OleDbType.Numeric, 100, "Valoare")

        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "GreutateTotalaTONE, zzz")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
        da.InsertCommand.Parameters.Add("@GreutateTotalaTONE", OleDbType.Numeric, 100, "GreutateTotalaTONE")

        ' This strips the leftover markers and their leading separators, closing both lists.
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", zzz", "")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", yyy", "")

        Dim dtMateriale As New DataTable("Materiale")
        ' Clone copies the schema without rows and replaces the table created on the line above.
        ' Every source column named by a parameter therefore exists in dtMateriale.
        dtMateriale = tmpLstDevMat.Clone
        dtMateriale.Columns.Add("Valoare", GetType(System.Decimal))
        dtMateriale.Columns.Add("GreutateTotalaTONE", GetType(System.Decimal))

        For Each r As DataRow In tmpLstDevMat.Rows
            Dim nr As DataRow = dtMateriale.NewRow
            ' The sheet's Denumire is filled from DenumireAlternativa, and its Cantitate from
            ' CantitateSporita. Plain Denumire and Cantitate from the source are not used.
            nr("Cod") = Optim.getStringValue(r("Cod").ToString)
            nr("Denumire") = Optim.getStringValue(r("DenumireAlternativa"))
            '
            nr("UM") = Optim.getStringValue(r("UM"))
            ' Math.Round without a MidpointRounding argument rounds midpoints to even: with 2
            ' decimals, 2.345 becomes 2.34 and 12.3456 becomes 12.35.
            nr("PretUnitar") = Math.Round(Optim.getDecimalValue(r("PretUnitar")), nrZecimalePret)
            nr("Moneda") = Optim.getStringValue(r("Moneda"))
            nr("Furnizor") = Optim.getStringValue(r("Furnizor"))
            nr("Cantitate") = Math.Round(Optim.getDecimalValue(r("CantitateSporita")), nrZecimaleCantitate)
            nr("CantitateBeneficiar") = Math.Round(Optim.getDecimalValue(r("CantitateBeneficiar")), nrZecimaleCantitate)
            ' Valoare is computed from the already rounded price and quantity. Example: 12.35 × 4
            ' = 49.40, rounded to nrZecimaleValoare.
            nr("Valoare") = Math.Round(Optim.getDecimalValue(nr("PretUnitar")) * Optim.getDecimalValue(nr("Cantitate")), nrZecimaleValoare)
            ' Unit weight in kilograms is always kept to 4 decimals, independent of the formatting
            ' settings.
            nr("GreutateUnitar") = Math.Round(Optim.getDecimalValue(r("GreutateUnitar")), 4)
            ' Total weight in tonnes. Example: Cantitate 250 × 12.5 kg / 1000 = 3.125, kept to 4
            ' decimals.
            nr("GreutateTotalaTONE") = Math.Round(Optim.getDecimalValue(nr("Cantitate")) * Optim.getDecimalValue(nr("GreutateUnitar")) / 1000, 4)
            dtMateriale.Rows.Add(nr)
        Next
        ' Update sends only rows in the Added state through InsertCommand. This pass turns any
        ' Unchanged row into Added, and SetAdded accepts only Unchanged rows, hence the check.
        For Each r As DataRow In dtMateriale.Rows
            If r.RowState = DataRowState.Unchanged Then
                r.SetAdded()
            End If
        Next
        ' Runs the INSERT once per row of dtMateriale.
        da.Update(dtMateriale)
    End Sub

    ''' <summary>
    ''' Writes the Manopera sheet with the same marker-based INSERT as materials. It accepts six
    ''' source columns and appends only Valoare, with no weights or supplier. The INSERT addresses
    ''' the sheet as [Manopera$].
    ''' </summary>
    Private Sub transferManopera(ByVal nrZecimalePret As Integer, ByVal nrZecimaleValoare As Integer, ByVal nrZecimaleCantitate As Integer)
        Dim con As New OleDbConnection
        con.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = " & cale & "; " & "Extended Properties='Excel 12.0;HDR=1';"
        Dim da As New OleDbDataAdapter(" ", con)
        da.InsertCommand = New OleDbCommand("INSERT INTO [Manopera$] (zzz) VALUES (yyy)", con)

        For Each c As DataColumn In tmpLstDevMan.Columns
            ' Cod, Denumire, UM, Moneda, Cantitate and PretUnitar pass. Each must exist in
            ' tmpLstDevMan, or the lookup throws.
            If ((c.ColumnName = tmpLstDevMan.Columns("Cod").ColumnName) OrElse (c.ColumnName = tmpLstDevMan.Columns("Denumire").ColumnName) OrElse (c.ColumnName = tmpLstDevMan.Columns("UM").ColumnName) OrElse (c.ColumnName = tmpLstDevMan.Columns("Moneda").ColumnName) OrElse (c.ColumnName = tmpLstDevMan.Columns("Cantitate").ColumnName) OrElse (c.ColumnName = tmpLstDevMan.Columns("PretUnitar").ColumnName)) = False Then
                Continue For
            End If

            da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", c.ColumnName & ", zzz")
            da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
            Select Case c.DataType.Name
                Case "SByte", "Byte", "Int16", "Int32", "Int64", "Single", "Double", "Decimal"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Numeric, 100, c.ColumnName)
                Case "Boolean"
                    ' In this method, text and unlisted types are declared with size 1000.
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Boolean, 1, c.ColumnName)
                Case "Char", "String" 'text
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 1000, c.ColumnName)
                Case "DateTime"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.DBTimeStamp, 100, c.ColumnName)
                Case Else
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 1000, c.ColumnName)
            End Select
        Next c

        ' Valoare is always the last placeholder, so the markers can always be stripped.
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "Valoare, zzz")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
        da.InsertCommand.Parameters.Add("@Valoare", OleDbType.Numeric, 100, "Valoare")

        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", zzz", "")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", yyy", "")

        Dim dtManopera As New DataTable("Manopera")
        ' Clone gives the schema of tmpLstDevMan without rows, and Valoare is added next.
        dtManopera = tmpLstDevMan.Clone
        dtManopera.Columns.Add("Valoare", GetType(Decimal))
        For Each r As DataRow In tmpLstDevMan.Rows
            Dim nr As DataRow = dtManopera.NewRow
            nr("Cod") = Optim.getStringValue(r("Cod"))
            nr("Denumire") = Optim.getStringValue(r("DenumireAlternativa"))
            '
            nr("PretUnitar") = Math.Round(Optim.getDecimalValue(r("PretUnitar")), nrZecimalePret)
            nr("Moneda") = Optim.getStringValue(r("Moneda"))
            nr("UM") = Optim.getStringValue(r("UM"))
            ' The sheet quantity comes from CantitateSporita, rounded with nrZecimaleCantitate.
            nr("Cantitate") = Math.Round(Optim.getDecimalValue(r("CantitateSporita")), nrZecimaleCantitate)
            ' Valoare is the rounded price times the rounded quantity, rounded again to
            ' nrZecimaleValoare.
            nr("Valoare") = Math.Round(Optim.getDecimalValue(nr("PretUnitar")) * Optim.getDecimalValue(nr("Cantitate")), nrZecimaleValoare)
            dtManopera.Rows.Add(nr)
        Next
        ' Ensures every row is Added, so Update inserts each one.
        For Each r As DataRow In dtManopera.Rows
            If r.RowState = DataRowState.Unchanged Then
                r.SetAdded()
            End If
        Next
        da.Update(dtManopera)
    End Sub

    ''' <summary>
    ''' Writes the Utilaje sheet like labour, with TipUtilaj as a seventh accepted column and
    ''' Valoare appended last.
    ''' </summary>
    Private Sub transferUtilajele(ByVal nrZecimalePret As Integer, ByVal nrZecimaleValoare As Integer, ByVal nrZecimaleCantitate As Integer)
        Dim con As New OleDbConnection
        con.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = " & cale & "; " & "Extended Properties='Excel 12.0;HDR=1';"
        Dim da As New OleDbDataAdapter(" ", con)
        da.InsertCommand = New OleDbCommand("INSERT INTO [Utilaje] (zzz) VALUES (yyy)", con)

        For Each c As DataColumn In tmpLstDevUt.Columns
            ' Cod, Denumire, UM, TipUtilaj, PretUnitar, Moneda and Cantitate pass. All of them
            ' must exist in tmpLstDevUt.
            If ((c.ColumnName = tmpLstDevUt.Columns("Cod").ColumnName) OrElse (c.ColumnName = tmpLstDevUt.Columns("Denumire").ColumnName) OrElse
                (c.ColumnName = tmpLstDevUt.Columns("UM").ColumnName) OrElse (c.ColumnName = tmpLstDevUt.Columns("TipUtilaj").ColumnName) OrElse
                (c.ColumnName = tmpLstDevUt.Columns("PretUnitar").ColumnName) OrElse (c.ColumnName = tmpLstDevUt.Columns("Moneda").ColumnName) OrElse
                (c.ColumnName = tmpLstDevUt.Columns("Cantitate").ColumnName)) = False Then
                Continue For
            End If

            da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", c.ColumnName & ", zzz")
            da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
            Select Case c.DataType.Name
                Case "SByte", "Byte", "Int16", "Int32", "Int64", "Single", "Decimal", "Double"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Numeric, 100, c.ColumnName)
                Case "Boolean"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Boolean, 100, c.ColumnName)
                Case "Char", "String" 'text
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 65536, c.ColumnName)
                Case "DateTime"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.DBTimeStamp, 100, c.ColumnName)
                Case Else
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 65536, c.ColumnName)
            End Select
        Next c

        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "Valoare, zzz")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
        da.InsertCommand.Parameters.Add("@Valoare", OleDbType.Numeric, 100, "Valoare")

        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", zzz", "")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", yyy", "")

        Dim dtUtilaje As New DataTable("Utilaje")
        dtUtilaje = tmpLstDevUt.Clone
        dtUtilaje.Columns.Add("Valoare", GetType(System.Decimal))
        For Each r As DataRow In tmpLstDevUt.Rows
            Dim nr As DataRow = dtUtilaje.NewRow
            nr("Cod") = Optim.getStringValue(r("Cod").ToString)
            nr("Denumire") = Optim.getStringValue(r("DenumireAlternativa"))
            '
            nr("UM") = Optim.getStringValue(r("UM"))
            ' TipUtilaj is copied as text, without conversion.
            nr("TipUtilaj") = Optim.getStringValue(r("TipUtilaj"))
            nr("PretUnitar") = Math.Round(Optim.getDecimalValue(r("PretUnitar")), nrZecimalePret)
            nr("Moneda") = Optim.getStringValue(r("Moneda"))
            nr("Cantitate") = Math.Round(Optim.getDecimalValue(r("CantitateSporita")), nrZecimaleCantitate)
            ' Valoare uses the same rounded-price times rounded-quantity rule as the other sheets.
            nr("Valoare") = Math.Round(Optim.getDecimalValue(nr("PretUnitar")) * Optim.getDecimalValue(nr("Cantitate")), nrZecimaleValoare)
            dtUtilaje.Rows.Add(nr)
        Next
        For Each r As DataRow In dtUtilaje.Rows
            If r.RowState = DataRowState.Unchanged Then
                r.SetAdded()
            End If
        Next
        ' Inserts one row per equipment resource.
        da.Update(dtUtilaje)
    End Sub

    ''' <summary>
    ''' Writes the Transport sheet from tmpLstDevTr, using the same six columns and the same Valoare
    ''' rule as labour.
    ''' </summary>
    Private Sub transferTransportul(ByVal nrZecimalePret As Integer, ByVal nrZecimaleValoare As Integer, ByVal nrZecimaleCantitate As Integer)
        Dim con As New OleDbConnection
        con.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = " & cale & "; " & "Extended Properties='Excel 12.0;HDR=1';"
        Dim da As New OleDbDataAdapter(" ", con)
        da.InsertCommand = New OleDbCommand("INSERT INTO [Transport] (zzz) VALUES (yyy)", con)

        For Each c As DataColumn In tmpLstDevTr.Columns
            ' The names compared here are read from tmpLstDevUt. That table must also contain Cod,
            ' Denumire, UM, PretUnitar, Moneda and Cantitate, or the check throws.
            If ((c.ColumnName = tmpLstDevUt.Columns("Cod").ColumnName) OrElse (c.ColumnName = tmpLstDevUt.Columns("Denumire").ColumnName) OrElse (c.ColumnName = tmpLstDevUt.Columns("UM").ColumnName) _
                OrElse (c.ColumnName = tmpLstDevUt.Columns("PretUnitar").ColumnName) OrElse (c.ColumnName = tmpLstDevUt.Columns("Moneda").ColumnName) OrElse
                (c.ColumnName = tmpLstDevUt.Columns("Cantitate").ColumnName)) = False Then
                Continue For
            End If

            da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", c.ColumnName & ", zzz")
            da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
            Select Case c.DataType.Name
                Case "SByte", "Byte", "Int16", "Int32", "Int64", "Single", "Decimal", "Double"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Numeric, 100, c.ColumnName)
                Case "Boolean"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Boolean, 100, c.ColumnName)
                Case "Char", "String" 'text
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 65536, c.ColumnName)
                Case "DateTime"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.DBTimeStamp, 100, c.ColumnName)
                Case Else
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 65536, c.ColumnName)
            End Select
        Next c

        ' Valoare is appended as the last placeholder.
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "Valoare, zzz")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
        da.InsertCommand.Parameters.Add("@Valoare", OleDbType.Numeric, 100, "Valoare")

        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", zzz", "")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", yyy", "")

        Dim dtTransport As New DataTable("Transport")
        ' Clone plus Valoare gives the table whose rows Update sends.
        dtTransport = tmpLstDevTr.Clone
        dtTransport.Columns.Add("Valoare", GetType(System.Decimal))
        For Each r As DataRow In tmpLstDevTr.Rows
            Dim nr As DataRow = dtTransport.NewRow
            nr("Cod") = Optim.getStringValue(r("Cod").ToString)
            nr("Denumire") = Optim.getStringValue(r("DenumireAlternativa"))
            '
            nr("UM") = Optim.getStringValue(r("UM"))
            nr("PretUnitar") = Math.Round(Optim.getDecimalValue(r("PretUnitar")), nrZecimalePret)
            nr("Moneda") = Optim.getStringValue(r("Moneda"))
            ' Quantity comes from CantitateSporita, as on the other sheets.
            nr("Cantitate") = Math.Round(Optim.getDecimalValue(r("CantitateSporita")), nrZecimaleCantitate)
            nr("Valoare") = Math.Round(Optim.getDecimalValue(nr("PretUnitar")) * Optim.getDecimalValue(nr("Cantitate")), nrZecimaleValoare)
            dtTransport.Rows.Add(nr)
        Next

        For Each r As DataRow In dtTransport.Rows
            If r.RowState = DataRowState.Unchanged Then
                r.SetAdded()
            End If
        Next
        ' Inserts one row per transport resource.
        da.Update(dtTransport)
    End Sub

    ''' <summary>
    ''' Writes the TransportMateriale sheet from the copied materials rows. Each row's freight value
    ''' is total tonnes × PretFraht × DistantaFraht. Three source columns are renamed on the way to
    ''' the sheet.
    ''' </summary>
    Private Sub transferTransportulMateriale(ByVal nrZecimalePret As Integer, ByVal nrZecimaleValoare As Integer, ByVal nrZecimaleCantitate As Integer)
        Dim con As New OleDbConnection
        con.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = " & cale & "; " & "Extended Properties='Excel 12.0;HDR=1';"
        Dim da As New OleDbDataAdapter(" ", con)
        da.InsertCommand = New OleDbCommand("INSERT INTO [TransportMateriale] (zzz) VALUES (yyy)", con)

        ' PretTotalFraht is not in the filter, so it is never written; it only widens the clone
        ' below. Adding it again in a second call would fail on the duplicate name.
        tmpLstDevTr_Liste.Columns.Add("PretTotalFraht", GetType(Double))

        For Each c As DataColumn In tmpLstDevTr_Liste.Columns
            ' Nine columns pass: the identity columns, GreutateUnitar and the five freight
            ' columns. Any missing one throws during the lookup.
            If ((c.ColumnName = tmpLstDevTr_Liste.Columns("Cod").ColumnName) OrElse (c.ColumnName = tmpLstDevTr_Liste.Columns("Denumire").ColumnName) OrElse (c.ColumnName = tmpLstDevTr_Liste.Columns("UM").ColumnName) OrElse
                (c.ColumnName = tmpLstDevTr_Liste.Columns("GreutateUnitar").ColumnName) OrElse
                (c.ColumnName = tmpLstDevTr_Liste.Columns("DistantaFraht").ColumnName) OrElse (c.ColumnName = tmpLstDevTr_Liste.Columns("PretFraht").ColumnName) OrElse
                (c.ColumnName = tmpLstDevTr_Liste.Columns("MonedaFraht").ColumnName) OrElse (c.ColumnName = tmpLstDevTr_Liste.Columns("MijlocTransport").ColumnName) OrElse (c.ColumnName = tmpLstDevTr_Liste.Columns("TipFraht").ColumnName)
                ) = False Then
                Continue For
            End If

            ' GreutateUnitar is written as GreutateUnitaraKG, DistantaFraht as Distanta, and
            ' TipFraht as TipTransport. The names come from tmpLstDevMat, which has the same
            ' columns because tmpLstDevTr_Liste is its copy.
            If c.ColumnName = tmpLstDevMat.Columns("GreutateUnitar").ColumnName Then
                da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "GreutateUnitaraKG, zzz")
            ElseIf (c.ColumnName = tmpLstDevMat.Columns("DistantaFraht").ColumnName) Then
                da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "Distanta, zzz")
            ElseIf (c.ColumnName = tmpLstDevMat.Columns("TipFraht").ColumnName) Then
                da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "TipTransport, zzz")
            Else
                da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", c.ColumnName & ", zzz")
            End If
            da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
            Select Case c.DataType.Name
                Case "SByte", "Byte", "Int16", "Int32", "Int64", "Single", "Decimal", "Double"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Numeric, 100, c.ColumnName)
                Case "Boolean"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Boolean, 100, c.ColumnName)
                Case "Char", "String" 'text
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 65536, c.ColumnName)
                Case "DateTime"
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.DBTimeStamp, 100, c.ColumnName)
                Case Else
                    da.InsertCommand.Parameters.Add("@" & c.ColumnName, OleDbType.Char, 65536, c.ColumnName)
            End Select
        Next c

        ' Valoare and then GreutateTotalaTONE are appended, in that order, matching their
        ' parameters.
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "Valoare, zzz")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
        da.InsertCommand.Parameters.Add("@Valoare", OleDbType.Numeric, 100, "Valoare")

        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("zzz", "GreutateTotalaTONE, zzz")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace("yyy", "?, yyy")
        da.InsertCommand.Parameters.Add("@GreutateTotalaTONE", OleDbType.Numeric, 100, "GreutateTotalaTONE")

        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", zzz", "")
        da.InsertCommand.CommandText = da.InsertCommand.CommandText.Replace(", yyy", "")

        Dim dtTransportMateriale As New DataTable("Transport_liste")
        ' Clone keeps the source schema, including PretTotalFraht, without rows.
        dtTransportMateriale = tmpLstDevTr_Liste.Clone
        dtTransportMateriale.Columns.Add("Valoare", GetType(System.Decimal))
        dtTransportMateriale.Columns.Add("GreutateTotalaTONE", GetType(System.Decimal))

        For Each r As DataRow In tmpLstDevTr_Liste.Rows
            Dim nr As DataRow = dtTransportMateriale.NewRow
            nr("Cod") = Optim.getStringValue(r("Cod"))
            nr("Denumire") = Optim.getStringValue(r("DenumireAlternativa"))
            '
            nr("UM") = Optim.getStringValue(r("UM"))
            nr("GreutateUnitar") = Math.Round(Optim.getDecimalValue(r("GreutateUnitar")), 4)

            ' Distance is copied without rounding, while the freight price is rounded with
            ' nrZecimalePret.
            nr("DistantaFraht") = Optim.getDecimalValue(r("DistantaFraht"))
            nr("PretFraht") = Math.Round(Optim.getDecimalValue(r("PretFraht")), nrZecimalePret)
            nr("MonedaFraht") = Optim.getStringValue(r("MonedaFraht"))
            ' Tonnes are computed from CantitateSporita of the source row. Example: 250 × 12.5 /
            ' 1000 = 3.125.
            nr("GreutateTotalaTONE") = Math.Round(Optim.getDecimalValue(r("CantitateSporita")) * Optim.getDecimalValue(nr("GreutateUnitar")) / 1000, 4) 'reda in tone
            ' The value multiplies the rounded tonnes by the source PretFraht and DistantaFraht
            ' before they are rounded. Example: 3.125 × 2 × 40 = 250.00 with 2 decimals.
            nr("Valoare") = Math.Round(Optim.getDecimalValue(nr("GreutateTotalaTONE")) * Optim.getDecimalValue(r("PretFraht")) * Optim.getDecimalValue(r("DistantaFraht")), nrZecimaleValoare)

            nr("MijlocTransport") = Optim.getStringValue(r("MijlocTransport"))
            nr("TipFraht") = Optim.getStringValue(r("TipFraht"))
            dtTransportMateriale.Rows.Add(nr)
        Next

        ' Ensures all rows are Added before the insert.
        For Each r As DataRow In dtTransportMateriale.Rows
            If r.RowState = DataRowState.Unchanged Then
                r.SetAdded()
            End If
        Next
        ' Inserts one freight row per material row.
        da.Update(dtTransportMateriale)

    End Sub

    ''' <summary>
    ''' Checks the tables in a fixed order and stops at the first one with more than 65000 rows,
    ''' warning the user and returning False. Exactly 65000 rows passes. tmpLstDevTr_Liste has the
    ''' same row count as tmpLstDevMat, so it passes whenever materials pass.
    ''' </summary>
    Private Function validareNrRes65mii() As Boolean
        If tmpLstDevMat.Rows.Count > 65000 Then
            MessageBox.Show("Numarul de resurse de materiale depaseste limita de 65000 inregistrari suportat de formatul excel!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf tmpLstDevMan.Rows.Count > 65000 Then
            MessageBox.Show("Numarul de resurse de manopera depaseste limita de 65000 inregistrari suportat de formatul excel!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf tmpLstDevUt.Rows.Count > 65000 Then
            MessageBox.Show("Numarul de resurse de utilaje depaseste limita de 65000 inregistrari suportat de formatul excel!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf tmpLstDevTr.Rows.Count > 65000 Then
            MessageBox.Show("Numarul de resurse de utilaje depaseste limita de 65000 inregistrari suportat de formatul excel!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf tmpLstDevTr_Liste.Rows.Count > 65000 Then
            MessageBox.Show("Numarul de resurse de transport depaseste limita de 65000 inregistrari suportat de formatul excel!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns False only when the path is empty or has invalid characters, or when an existing
    ''' file cannot be deleted. Errors from opening the connection or from CREATE TABLE are not
    ''' caught here and reach the constructor's Catch.
    ''' </summary>
    Private Function creezExcelCuSheeturi(ByVal strCreateMat As String, ByVal strCreateMan As String, ByVal strCreateUti As String,
                                          ByVal strCreateTr As String, ByVal strCreateTrMat As String) As Boolean
        ' The If branch is empty: any valid path falls through, and all the rejection work sits in
        ' the Else. Invalid characters are checked on a trimmed copy of cale.
        If (Not cale.Equals(String.Empty)) AndAlso (cale.Trim.IndexOfAny(System.IO.Path.GetInvalidPathChars()) = -1) Then
        Else
            MessageBox.Show("Calea introdusa nu este valida", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        'stergere fisier daca exista la cale
        While System.IO.File.Exists(cale)
            Try
                System.IO.File.Delete(cale)
            Catch ex As Exception
                MessageBox.Show("Fisierul " & cale & " nu poate fi sters!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        End While

        ' The connection targets cale, where no file exists any more. The CREATE TABLE statements
        ' below produce the new workbook and its sheets.
        Dim conn As New OleDbConnection
        conn.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = " & cale & "; " & "Extended Properties='Excel 12.0;HDR=1';"
        Dim sCommand As String = "CREATE TABLE [Materiale] (" + strCreateMat + ")"
        Dim oExcelCommand As New OleDbCommand(sCommand, conn)

        ' One open connection carries all five statements, and the same command object is reused
        ' by changing CommandText.
        conn.Open()
        oExcelCommand.ExecuteNonQuery()

        sCommand = "CREATE TABLE [Manopera] (" + strCreateMan + ")"
        oExcelCommand.CommandText = sCommand
        oExcelCommand.ExecuteNonQuery()

        sCommand = "CREATE TABLE [Utilaje] (" + strCreateUti + ")"
        oExcelCommand.CommandText = sCommand
        oExcelCommand.ExecuteNonQuery()

        sCommand = "CREATE TABLE [Transport] (" + strCreateTr + ")"
        oExcelCommand.CommandText = sCommand
        oExcelCommand.ExecuteNonQuery()

        ' TransportMateriale is created last; its columns use the renamed names the freight INSERT
        ' writes to.
        sCommand = "CREATE TABLE [TransportMateriale] (" + strCreateTrMat + ")"
        oExcelCommand.CommandText = sCommand
        oExcelCommand.ExecuteNonQuery()

        ' The schema connection is closed before the transfers, which each open their own
        ' connection to the same file.
        conn.Close()
        Return True
    End Function
End Class
