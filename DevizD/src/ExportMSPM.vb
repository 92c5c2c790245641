' Builds two tables from the estimate data held in a DataSet and writes them to a two-sheet Excel
' workbook: a list of activities with dates and resource lists, and a list of resources with
' summed quantities. The constructor drives the whole run. fillActivitati_Resurse_Echipamente
' walks the investment, its objects and their devize, and calls getResurse and getEchipamente to
' build each activity's resource string. Those two calls also add every resource into one shared
' resource table passed by reference, and validareLungimeResourceNames splits long resource
' strings into extra rows. The workbook is then created, and the activity and resource tables are
' copied into it in that order. Option Compare Text makes the = and Select Case string comparisons
' below case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports System.ComponentModel

''' <summary>
''' Built and used in a single pass: the constructor does all the work, so creating an instance
''' performs the export and reports progress through the given BackgroundWorker.
''' </summary>
Public Class ExportMSPM

    Private mesajCurent As String = String.Empty

    ''' <summary>
    ''' Source data set. The code reads its tables DetaliiInvObDev, corpDeviz and Echipamente. It is
    ''' assigned first in the constructor because every fill and lookup method reads it.
    ''' </summary>
    Private dsExportMPM As DataSet = Nothing
    '' Se redeseneaza intreaga structura din program.
    Public Sub New(ByRef bgw As BackgroundWorker, ByVal dsExportMPM As DataSet, ByVal codInv As Integer, ByVal nivel As Integer, ByVal caleExcel As String)

        ' Must be stored before the fill step, since fillActivitati_Resurse_Echipamente,
        ' getResurse and getEchipamente all read the field rather than a parameter.
        Me.dsExportMPM = dsExportMPM

        Dim _tblActivitati As New DataTable("Activitati")
        ' The table actually used comes from creareTabelActivitati. Its four columns (Name, Start,
        ' Finish, ResourceNames) are the names every later step indexes by.
        _tblActivitati = creareTabelActivitati()

        Dim _tblResurse As New DataTable("Resurse")
        ' The resource table keeps the internal key columns codResursa and TipResursa. Lookups use
        ' them to merge repeated resources while activities are built.
        _tblResurse = creareTabelResurse()
        '' Populez tabelele
        fillActivitati_Resurse_Echipamente(bgw, codInv, nivel, _tblActivitati, _tblResurse)

        Dim strCreate As String
        Dim strCol As String
        Dim strMark As String

        strCreate = String.Empty
        strCol = String.Empty ' Coloane DataGridView
        strMark = String.Empty

        ' Yields, for the four activity columns, strCol "(Name, Start, Finish, Resource_Names)"
        ' and strMark "(?,?,?,?)".
        getColoaneActivitati(strCreate, strCol, strMark, _tblActivitati)
        '' Construiesc tabelul in Excel
        Dim numeSheeturi As New List(Of String)
        numeSheeturi.Add("Activitati")
        numeSheeturi.Add("Resurse")

        Dim rez As Boolean
        ' The workbook file must exist with both named sheets before either table is transferred
        ' into it.
        rez = creezExcelCuSheeturi(strCreate, caleExcel, numeSheeturi.ToArray)

        If Not rez Then
            ' Progress is reported on both channels, 1 for objects and 2 for devize, so both
            ' indicators show the interruption; the sub then exits without transferring anything
            ' or showing the success message.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            bgw.ReportProgress(2, New Class_Param_Progress(1, 1, "Intrerupt..."))
            Exit Sub
        End If

        ' Activities go first into the workbook created above; resources follow.
        transferActivitati(strCol, strMark, caleExcel, _tblActivitati)

        ' The three strings are ByRef accumulators that the getColoane methods append to. Without
        ' this reset, the resource column text would continue after the activity columns.
        strCreate = "" : strCol = "" : strMark = ""

        getColoaneResurse(strCreate, strCol, strMark, _tblResurse)

        transferResurse(strCol, strMark, caleExcel, _tblResurse)

        ' Reached only after both transfers return without throwing.
        MessageBox.Show("Exportul catre MSPM terminat cu succes!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Copies the resource table without its internal columns and sends the result to the workbook.
    ''' The third DSToExcel argument, 1, is the position "Resurse" holds in the sheet-name list.
    ''' </summary>
    Private Sub transferResurse(ByVal strCol As String, ByVal strMark As String, ByVal caleXLS As String, ByRef _tblResurse As DataTable)

        Dim rowResurse As DataRow

        Dim _tblReteteCurate As New DataTable("ReteteCurate")

        ' Clone copies only the schema, so the rows are refilled one by one below.
        _tblReteteCurate = _tblResurse.Clone

        ' These three columns are the same ones getColoaneResurse skips. The two lists must stay
        ' in step, leaving Type, Name, Initials and StandardRate on the sheet.
        _tblReteteCurate.Columns.Remove("codResursa")
        _tblReteteCurate.Columns.Remove("TipResursa")
        _tblReteteCurate.Columns.Remove("PretUnitar")
        Dim i As DataRow
        For Each rowResurse In _tblResurse.Rows

            i = _tblReteteCurate.NewRow
            i("Type") = rowResurse("Type")
            i("Name") = rowResurse("Name")
            i("Initials") = rowResurse("Initials")
            i("StandardRate") = rowResurse("StandardRate")

            _tblReteteCurate.Rows.Add(i)
        Next

        ' Makes every row Added before DSToExcel reads the table; SetAdded applies only to rows in
        ' the Unchanged state.
        For Each row As DataRow In _tblReteteCurate.Rows
            If row.RowState = DataRowState.Unchanged Then
                row.SetAdded()
            End If
        Next

        ' Index 0 is used for activities, so the two transfers write to different positions.
        DSToExcel(caleXLS, _tblReteteCurate, 1)

    End Sub

    ''' <summary>
    ''' Copies the activity rows with trimmed text, text capped at 255 characters and times removed
    ''' from the dates, then hands them to DSToExcel at position 0.
    ''' </summary>
    Private Sub transferActivitati(ByVal strCol As String, ByVal strMark As String, ByVal caleXLS As String, ByRef _tblActivitati As DataTable)

        Dim rowActivitati As DataRow

        Dim _tblReteteCurate As New DataTable("ReteteCurate")

        ' Same four columns as the source, so the column names indexed below all exist.
        _tblReteteCurate = _tblActivitati.Clone

        For Each rowActivitati In _tblActivitati.Rows
            Dim i As DataRow
            i = _tblReteteCurate.NewRow

            ' Names longer than 255 characters after trimming keep their first 255; shorter ones
            ' are kept whole.
            If rowActivitati("Name").ToString.Trim.Length > 255 Then
                i("Name") = rowActivitati("Name").ToString.Trim.Substring(0, 255)
            Else
                i("Name") = rowActivitati("Name").ToString.Trim
            End If

            ' CDate on an empty cell fails, so every activity row needs Start and Finish values.
            ' The .Date part drops the time of day.
            i("Start") = CDate(rowActivitati("Start")).Date
            i("Finish") = CDate(rowActivitati("Finish")).Date
            If rowActivitati("ResourceNames").ToString.Trim.Length > 255 Then
                i("ResourceNames") = rowActivitati("ResourceNames").ToString.Trim.Substring(0, 255)
            Else
                i("ResourceNames") = rowActivitati("ResourceNames").ToString.Trim
            End If
            _tblReteteCurate.Rows.Add(i)
        Next

        For Each row As DataRow In _tblReteteCurate.Rows
            If row.RowState = DataRowState.Unchanged Then
                row.SetAdded()
            End If
        Next

        ' Position 0 matches "Activitati", the first name in the constructor's sheet list.
        DSToExcel(caleXLS, _tblReteteCurate, 0)

    End Sub

    '' Se formeaza coloanele de date pentru Resurse
    Private Sub getColoaneResurse(ByRef strCreate As String, ByRef strCol As String, ByRef strMark As String, ByRef _tblResurse As DataTable)

        ' Builds three parallel strings for the resource columns: name-and-type pairs, a
        ' parenthesised column list and a parenthesised "?" list, one entry per kept column.
        Dim colDataTable As DataColumn
        '' Parcurg toate coloanele tabelului 
        strCol = "("
        strMark = "("
        ' Under Option Compare Text the ToLower calls are not needed for matching, but they keep
        ' the skip list independent of that option.
        For Each colDataTable In _tblResurse.Columns
            If colDataTable.ColumnName.ToLower = "codresursa" Then
                Continue For
            End If

            If colDataTable.ColumnName.ToLower = "tipresursa" Then
                Continue For
            End If

            If colDataTable.ColumnName.ToLower = "pretunitar" Then
                Continue For
            End If
            Dim strType As String
            ' strCreate is appended to, not reset, so the caller must clear it before each call.
            strCreate = strCreate & colDataTable.ColumnName

            strType = colDataTable.DataType.Name

            ' The type is chosen by the .NET type name. For example, StandardRate (Double) gives "
            ' Number, ", the String columns give " Memo, " and any unlisted type gives " Text, ".
            Select Case strType
                Case "SByte" 'SmallInt
                    strCreate = strCreate & " Number, "
                Case "Byte" 'TinyInt
                    strCreate = strCreate & " Number, "
                Case "Int16" 'SmallInt
                    strCreate = strCreate & " Number, "
                Case "Int32" 'Int 
                    strCreate = strCreate & " Number, "
                Case "Int64" 'BigInt
                    strCreate = strCreate & " Number, "
                Case "Decimal" 'SmallMoney
                    strCreate = strCreate & " Number, "
                Case "Double" 'Money
                    strCreate = strCreate & " Number, "
                Case "Single" 'Float 
                    strCreate = strCreate & " Number, "
                Case "Boolean"
                    strCreate = strCreate & " Bit, "
                Case "Char"
                    strCreate = strCreate & " Memo, "
                Case "String"
                    strCreate = strCreate & " Memo, "
                Case "DateTime"
                    strCreate = strCreate & " DateTime, "
                Case Else
                    strCreate = strCreate & " Text, "
            End Select

            strCol = strCol & colDataTable.ColumnName & ", "
            strMark = strMark & "?,"

        Next

        ''Scot virgula de final
        strCreate = strCreate.Remove(strCreate.Length - 2, 2)

        ' Drops the trailing ", " left by the last kept column. For the resource table this gives
        ' "(Type, Name, Initials, StandardRate" before the closing ")". At least one column must
        ' survive the skips, or Remove fails on a too-short string.
        strCol = strCol.Remove(strCol.Length - 2, 2)
        strCol = strCol & ")"

        ' Each marker adds "?," with no space, so only one character is removed. "(?,?,?,?,"
        ' becomes "(?,?,?,?" and then "(?,?,?,?)".
        strMark = strMark.Remove(strMark.Length - 1, 1)

        strMark = strMark & ")"

    End Sub

    ''' <summary>
    ''' Creates a new SpreadsheetGear workbook, names its sheets from the given list in order, and
    ''' saves it to caleXLS.
    ''' </summary>
    Private Function creezExcelCuSheeturi(ByVal strCreate As String, ByVal caleXLS As String, ByVal numeSheeturi() As String) As Boolean

        Dim wb As SpreadsheetGear.IWorkbook
        wb = SpreadsheetGear.Factory.GetWorkbookSet().Workbooks.Add()
        ' Guarantees at least two sheets. numeSheeturi may name no more sheets than exist, or
        ' wb.Sheets(i) fails.
        While wb.Sheets.Count < 2
            wb.Worksheets.Add()
        End While

        ' Sheet i takes name i, so the order of the list sets which sheet is "Activitati" and
        ' which is "Resurse".
        For i As Integer = 0 To numeSheeturi.Length - 1
            wb.Sheets(i).Name = numeSheeturi(i)
        Next

        wb.SaveAs(caleXLS, 2)

        ' A failure in SaveAs surfaces as an exception from this call rather than as a False
        ' result.
        Return True

    End Function

    '' Se formeaza coloanele de date pentru Activitati
    Private Sub getColoaneActivitati(ByRef strCreate As String, ByRef strCol As String, ByRef strMark As String, ByRef _tblActivitati As DataTable)

        ' Same scheme as getColoaneResurse, but it keeps every column and writes ResourceNames as
        ' Resource_Names in both the create text and the column list.
        Dim colDataTable As DataColumn
        '' Parcurg toate coloanele tabelului 
        strCol = "("
        strMark = "("
        For Each colDataTable In _tblActivitati.Columns
            Dim strType As String

            ' Both the create text and strCol use the renamed form, so the two stay consistent.
            If colDataTable.ColumnName.ToLower = "resourcenames" Then
                strCreate = strCreate & "Resource_Names"
            Else
                strCreate = strCreate & colDataTable.ColumnName
            End If
            strType = colDataTable.DataType.Name

            Select Case strType
                Case "SByte" 'SmallInt
                    strCreate = strCreate & " Number, "
                Case "Byte" 'TinyInt
                    strCreate = strCreate & " Number, "
                Case "Int16" 'SmallInt
                    strCreate = strCreate & " Number, "
                Case "Int32" 'Int 
                    strCreate = strCreate & " Number, "
                Case "Int64" 'BigInt
                    strCreate = strCreate & " Number, "
                Case "Decimal" 'SmallMoney
                    strCreate = strCreate & " Number, "
                Case "Double" 'Money
                    strCreate = strCreate & " Number, "
                Case "Single" 'Float 
                    strCreate = strCreate & " Number, "
                Case "Boolean"
                    strCreate = strCreate & " Bit, "
                Case "Char"
                    strCreate = strCreate & " Memo, "
                Case "String"
                    strCreate = strCreate & " Memo, "
                Case "DateTime"
                    strCreate = strCreate & " DateTime, "
                Case Else
                    strCreate = strCreate & " Text, "
            End Select


            If colDataTable.ColumnName.ToLower = "resourcenames" Then
                strCol = strCol & "Resource_Names, "
            Else
                strCol = strCol & colDataTable.ColumnName & ", "
            End If


            strMark = strMark & "?,"
        Next

        ''Scot virgula de final
        strCreate = strCreate.Remove(strCreate.Length - 2, 2)

        strCol = strCol.Remove(strCol.Length - 2, 2)
        strCol = strCol & ")"

        ' Same trailing-comma handling as for resources: "(?,?,?,?," becomes "(?,?,?,?)".
        strMark = strMark.Remove(strMark.Length - 1, 1)

        strMark = strMark & ")"

    End Sub

#Region "Creare tabel Resurse, Activitati"

    ''' <summary>
    ''' Schema for activities. Every activity row built in this class fills all four columns.
    ''' </summary>
    Private Function creareTabelActivitati() As DataTable
        Dim _tblActivitati As New DataTable("Activitate")

        _tblActivitati.Columns.Add("Name", Type.GetType("System.String"))
        _tblActivitati.Columns.Add("Start", Type.GetType("System.DateTime"))
        _tblActivitati.Columns.Add("Finish", Type.GetType("System.DateTime"))
        _tblActivitati.Columns.Add("ResourceNames", Type.GetType("System.String"))

        Return _tblActivitati
    End Function

    ''' <summary>
    ''' The schema is shared by the global resource table and by each per-activity table in
    ''' getResurse and getEchipamente. codResursa together with TipResursa identifies a resource,
    ''' and PretUnitar keeps the running price.
    ''' </summary>
    Private Function creareTabelResurse() As DataTable
        Dim _tblResurse As New DataTable("Resurse")
        _tblResurse.Columns.Add("codResursa", Type.GetType("System.Int64"))
        _tblResurse.Columns.Add("TipResursa", Type.GetType("System.Int32"))

        _tblResurse.Columns.Add("Type", Type.GetType("System.String"))
        _tblResurse.Columns.Add("Name", Type.GetType("System.String"))
        _tblResurse.Columns.Add("Initials", Type.GetType("System.String"))
        _tblResurse.Columns.Add("StandardRate", Type.GetType("System.Double"))
        _tblResurse.Columns.Add("PretUnitar", Type.GetType("System.Double"))

        Return _tblResurse
    End Function

#End Region

    ''' <summary>
    ''' Removes double and single quotes and turns ". -" into ".-". For example, 'Beam "A". - set'
    ''' becomes 'Beam A.- set'.
    ''' </summary>
    Public Function OptimizareStrForSql(ByVal strForSql As String) As String
        strForSql = Replace(strForSql, """", "")
        strForSql = Replace(strForSql, "'", "")
        strForSql = Replace(strForSql, ". -", ".-")

        ' Turns a Nothing result from Replace back into an empty string, so callers always get a
        ' string to store.
        If strForSql Is Nothing Then
            strForSql = ""
        End If
        Return strForSql
    End Function

    ''' <summary>
    ''' Builds the resource string for one equipment assignment and adds the same equipment into the
    ''' global resource table. The nivel argument is not read by the body.
    ''' </summary>
    Private Function getEchipamente(ByVal nivel As Integer, ByVal provenienta As String, ByVal cod As Long, ByRef _tblResurse As DataTable) As String

        Dim filter As String

        ' Only the origins I, O and D are supported; any other value gives an empty string and
        ' touches no table.
        Select Case provenienta
            Case "I"
                filter = "cod=" & cod & " AND Provenienta='I'"
            Case "O"
                filter = "cod=" & cod & " AND Provenienta='O'"
            Case "D"
                filter = "cod=" & cod & " AND Provenienta='D'"
            Case Else
                Return ""
        End Select

        Dim _tblResurseActivitate As New DataTable("ResurseActivitate")
        _tblResurseActivitate = creareTabelResurse()

        Dim rowEchip As DataRow, rowResAct As DataRow, codResursa As Long
        Dim rowsResAct() As DataRow, rowsResurse() As DataRow
        ' Rows are matched by the cod column and the origin. Each matching row adds its Cantitate
        ' to one entry keyed by codEchipament, using the fixed type 100.
        For Each rowEchip In dsExportMPM.Tables("Echipamente").Select(filter)
            ' The string is converted implicitly to Long, so a non-numeric codEchipament fails
            ' here.
            codResursa = rowEchip("codEchipament").ToString
            rowsResAct = _tblResurseActivitate.Select("codResursa=" & codResursa & " AND TipResursa=100")
            ' Repeated equipment is summed, not listed twice. Two rows for code 7 with Cantitate 2
            ' and 3 leave one entry with StandardRate 5.
            If rowsResAct.Length > 0 Then      '' Resursa exista deja
                rowsResAct(0)("StandardRate") = CDec(rowsResAct(0)("StandardRate")) + CDec(rowEchip("Cantitate"))
            Else    '' Resursa nu exista inca si este adaugata in tabela de rezources
                adaugResursaPeActivitate(codResursa, 100, rowEchip("Denumire").ToString, rowEchip("UM").ToString, CDbl(rowEchip("Cantitate").ToString), _tblResurseActivitate)
            End If

            ' The global table is keyed the same way, so the totals accumulate across every
            ' activity in the export.
            rowsResurse = _tblResurse.Select("codResursa=" & codResursa & " AND TipResursa=100")
            If rowsResurse.Length > 0 Then
                rowsResurse(0)("StandardRate") = CDec(rowsResurse(0)("StandardRate")) + CDec(rowEchip("Cantitate"))
                ' The global entry keeps the lowest price seen. A stored price of 12.5 followed by
                ' a row priced 10 leaves 10.
                If CDec(rowsResurse(0)("PretUnitar")) > CDec(rowEchip("Pret")) Then
                    rowsResurse(0)("PretUnitar") = rowEchip("Pret")
                End If
            Else
                adaugResursa(codResursa, 100, rowEchip("Denumire").ToString, rowEchip("UM").ToString, CDbl(rowEchip("Cantitate").ToString), CDbl(rowEchip("Pret").ToString), _tblResurse)
            End If

        Next

        Dim strResurse As String = ""
        ' Entries are written as Name[quantity] and joined by ";". The code-7 example above gives
        ' "Pompa[5]". No matching rows give an empty string.
        If _tblResurseActivitate.Rows.Count > 0 Then
            For Each rowResAct In _tblResurseActivitate.Select()
                strResurse = strResurse & CStr(rowResAct("Name")).Replace(";", "") & "[" & rowResAct("StandardRate").ToString & "];"
            Next
            ' Removes the trailing ";" after the last entry.
            strResurse = strResurse.Substring(0, strResurse.Length - 1)
        End If

        Return strResurse

    End Function

    ''' <summary>
    ''' Adds a global resource row. Every resource is typed "Material", and the name is cleaned the
    ''' same way as in adaugResursaPeActivitate.
    ''' </summary>
    Private Sub adaugResursa(ByVal codResursa As Long, ByVal tipResursa As Integer, ByVal denumireResursa As String, ByVal UM As String, ByVal Cant As Double, ByVal pretUnitar As Double, ByRef _tblResurse As DataTable)

        Dim newRowRes As DataRow = _tblResurse.NewRow
        newRowRes("codResursa") = codResursa
        newRowRes("TipResursa") = tipResursa

        newRowRes("Type") = "Material"
        ' Removing ";" keeps names from clashing with the separator used in the resource strings.
        newRowRes("Name") = OptimizareStrForSql(denumireResursa.Replace(";", ""))
        newRowRes("Initials") = UM
        newRowRes("StandardRate") = Cant
        newRowRes("PretUnitar") = pretUnitar

        _tblResurse.Rows.Add(newRowRes)

    End Sub

    ''' <summary>
    ''' Adds a per-activity resource row. Type and PretUnitar are left unset, since only Name and
    ''' StandardRate are read back when the string is built.
    ''' </summary>
    Private Sub adaugResursaPeActivitate(ByVal codResursa As Long, ByVal tipResursa As Integer, ByVal denumireResursa As String, ByVal UM As String, ByVal Cant As Double, ByRef _tblResAct As DataTable)

        Dim newRowRes As DataRow = _tblResAct.NewRow
        newRowRes("codResursa") = codResursa
        newRowRes("TipResursa") = tipResursa
        newRowRes("Name") = OptimizareStrForSql(denumireResursa.Replace(";", ""))
        newRowRes("Initials") = UM
        newRowRes("StandardRate") = Cant

        _tblResAct.Rows.Add(newRowRes)
    End Sub

    ''' <summary>
    ''' Fills the activity table top-down: first the investment, then each object sorted by
    ''' SimbolObiect, then its devize sorted by SimbolDeviz, and at level 3 each estimate line.
    ''' nivel sets which level carries the resource strings. Progress is reported on channel 2 per
    ''' deviz and channel 1 per object.
    ''' </summary>
    Private Sub fillActivitati_Resurse_Echipamente(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal codInv As Integer, ByVal nivel As Integer, ByRef _tblActivitati As DataTable, ByRef _tblResurse As DataTable)

        Dim dv As DataRow()

        ' DetaliiInvObDev must hold at least one row, or Rows(0) fails.
        Dim denumireInv As String = dsExportMPM.Tables("DetaliiInvObDev").Rows(0).Item("DenumireInvestitie").ToString

        Dim newRowAct As DataRow = _tblActivitati.NewRow
        newRowAct("Name") = OptimizareStrForSql(denumireInv)
        ' The investment row spans from the earliest start to the latest finish found in
        ' DetaliiInvObDev.
        newRowAct("Start") = dsExportMPM.Tables("DetaliiInvObDev").Compute("Min(dataInceput)", "")
        newRowAct("Finish") = dsExportMPM.Tables("DetaliiInvObDev").Compute("Max(dataSfarsit)", "")
        newRowAct("ResourceNames") = ""

        _tblActivitati.Rows.Add(newRowAct)

        ' Only rows with tip 'O' are objects; devize are picked out per object further down by tip
        ' 'D' and codObiect.
        dv = dsExportMPM.Tables("DetaliiInvObDev").Select("tip = 'O'", "SimbolObiect")

        Dim index As Integer = 0

        Dim rowDVObiect As DataRow
        For Each rowDVObiect In dv
            index += 1
            newRowAct = _tblActivitati.NewRow
            newRowAct("Name") = OptimizareStrForSql(CStr(rowDVObiect("DenumireObiect")))
            newRowAct("Start") = rowDVObiect("dataInceput")
            newRowAct("Finish") = rowDVObiect("dataSfarsit")
            newRowAct("ResourceNames") = ""

            ' Above level 1 the object row is a header with no resources, and its devize follow as
            ' rows of their own.
            If nivel > 1 Then
                _tblActivitati.Rows.Add(newRowAct)

                ' Progress for devize counts within the current object, so channel 2 restarts for
                ' each object.
                Dim dvDeviz As DataRow() = dsExportMPM.Tables("DetaliiInvObDev").Select("tip = 'D' AND codObiect = " & rowDVObiect("codObiect").ToString, "SimbolDeviz")
                Dim idxDeviz As Integer = 0
                Dim rowDVDeviz As DataRow
                For Each rowDVDeviz In dvDeviz
                    idxDeviz += 1
                    newRowAct = _tblActivitati.NewRow
                    newRowAct("Name") = OptimizareStrForSql(CStr(rowDVDeviz("DenumireDeviz")))
                    newRowAct("Start") = rowDVDeviz("dataInceput")
                    newRowAct("Finish") = rowDVDeviz("dataSfarsit")
                    newRowAct("ResourceNames") = ""
                    ' At level 3 the deviz row is also a header, and its estimate lines become the
                    ' activities that carry resources.
                    If nivel > 2 Then
                        _tblActivitati.Rows.Add(newRowAct)

                        ' Only estimate lines of origin D, A or NC become activities. Each one
                        ' gets the deviz dates.
                        Dim dvCorpDev As DataRow() = dsExportMPM.Tables("corpDeviz").Select("codDeviz=" & rowDVDeviz("codDeviz").ToString & " AND (Provenienta = 'D' OR Provenienta = 'A' OR Provenienta = 'NC')")

                        For Each row As DataRow In dvCorpDev
                            ' The empty branches let A, D and NC through; any other value is
                            ' skipped.
                            If row("Provenienta").ToString.Equals("A") Then
                            ElseIf row("Provenienta").ToString.Equals("D") Then
                            ElseIf row("Provenienta").ToString.Equals("NC") Then
                            Else
                                Continue For
                            End If

                            newRowAct = _tblActivitati.NewRow
                            newRowAct("Name") = OptimizareStrForSql(CStr(row("Denumire")).Replace(";", ""))
                            newRowAct("Start") = rowDVDeviz("dataInceput")
                            newRowAct("Finish") = rowDVDeviz("dataSfarsit")
                            ' Level 3 asks getResurse for the single estimate line identified by
                            ' AutoNr.
                            newRowAct("ResourceNames") = getResurse(3, CInt(row("AutoNr")), _tblResurse)

                            _tblActivitati.Rows.Add(newRowAct)
                            ' Must run right after the row is added, because
                            ' validareLungimeResourceNames splits the last row of the table.
                            validareLungimeResourceNames(newRowAct("ResourceNames").ToString, _tblActivitati)
                        Next
                        ''Echipamente-devize subordonate

                        For Each rowEchDev As DataRow In dsExportMPM.Tables("Echipamente").Select("Provenienta = 'D' And cod=" & rowDVDeviz("codDeviz").ToString)
                            newRowAct = _tblActivitati.NewRow
                            newRowAct("Name") = "Montarea echipamentelor la devizul " & OptimizareStrForSql(CStr(rowDVDeviz("DenumireDeviz")))
                            newRowAct("Start") = rowDVDeviz("dataInceput")
                            newRowAct("Finish") = rowDVDeviz("dataSfarsit")
                            ' The deviz code is matched against the cod column with origin D, the
                            ' same filter the loop uses.
                            newRowAct("ResourceNames") = getEchipamente(3, "D", rowDVDeviz("codDeviz"), _tblResurse)

                            _tblActivitati.Rows.Add(newRowAct)

                            validareLungimeResourceNames(newRowAct("ResourceNames").ToString, _tblActivitati)
                            ' Only the first matching equipment row matters. getEchipamente
                            ' already sums all of the deviz's equipment, so at most one equipment
                            ' activity is added per deviz.
                            Exit For
                        Next
                    Else
                        ' At level 2 the deviz itself carries the resources of all its estimate
                        ' lines, selected by CodDeviz.
                        newRowAct("ResourceNames") = getResurse(2, CLng(rowDVDeviz("codDeviz")), _tblResurse)
                        _tblActivitati.Rows.Add(newRowAct)
                        For Each rowEchDev As DataRow In dsExportMPM.Tables("Echipamente").Select("Provenienta = 'D' And cod=" & rowDVDeviz("codDeviz").ToString)
                            newRowAct = _tblActivitati.NewRow
                            newRowAct("Name") = "Montarea echipamentelor la devizul " & OptimizareStrForSql(CStr(rowDVDeviz("DenumireDeviz")))
                            newRowAct("Start") = rowDVDeviz("dataInceput")
                            newRowAct("Finish") = rowDVDeviz("dataSfarsit")
                            newRowAct("ResourceNames") = getEchipamente(3, "D", rowDVDeviz("codDeviz"), _tblResurse)
                            _tblActivitati.Rows.Add(newRowAct)

                            validareLungimeResourceNames(newRowAct("ResourceNames").ToString, _tblActivitati)
                            Exit For
                        Next
                    End If
                    ' Reported once per deviz, whichever level branch ran.
                    bgw.ReportProgress(2, New Class_Param_Progress(dvDeviz.Length, idxDeviz, rowDVDeviz("DenumireDeviz").ToString & "..."))
                Next

                ' Equipment attached to the object adds at most one activity with resources. At
                ' level 3 a header row with the same name and no resources is added before it.
                For Each rowEchObiect As DataRow In dsExportMPM.Tables("Echipamente").Select("Provenienta = 'O' And cod=" & rowDVObiect("codObiect").ToString)
                    If nivel > 2 Then
                        newRowAct = _tblActivitati.NewRow
                        newRowAct("Name") = "Montarea echipamentelor la obiectul " & OptimizareStrForSql(CStr(rowDVObiect("DenumireObiect")))
                        newRowAct("Start") = rowDVObiect("dataInceput")
                        newRowAct("Finish") = rowDVObiect("dataSfarsit")
                        newRowAct("ResourceNames") = ""
                        _tblActivitati.Rows.Add(newRowAct)
                    End If

                    newRowAct = _tblActivitati.NewRow
                    newRowAct("Name") = "Montarea echipamentelor la obiectul " & OptimizareStrForSql(CStr(rowDVObiect("DenumireObiect")))
                    newRowAct("Start") = rowDVObiect("dataInceput")
                    newRowAct("Finish") = rowDVObiect("dataSfarsit")
                    newRowAct("ResourceNames") = getEchipamente(2, "O", rowDVObiect("codObiect"), _tblResurse)

                    _tblActivitati.Rows.Add(newRowAct)
                    validareLungimeResourceNames(newRowAct("ResourceNames").ToString, _tblActivitati)

                    Exit For
                Next

            Else
                ' At level 1 the object row carries the resources of all its estimate lines.
                ' Devize do not get rows of their own; only their equipment activities are added.
                newRowAct("ResourceNames") = getResurse(1, CLng(rowDVObiect("codObiect")), _tblResurse)
                _tblActivitati.Rows.Add(newRowAct)
                Dim index2 As Integer = 0
                Dim dvDeviz As DataRow() = dsExportMPM.Tables("DetaliiInvObDev").Select("tip = 'D' AND codObiect = " & rowDVObiect("codObiect").ToString, "SimbolDeviz")
                Dim rowDVDeviz As DataRow
                For Each rowDVDeviz In dvDeviz
                    index2 += 1
                    ' This branch filters equipment by the codDeviz and codObiect columns, not by
                    ' cod as in the level 2 and 3 branches.
                    For Each rowEchDev As DataRow In dsExportMPM.Tables("Echipamente").Select("Provenienta = 'D' And codDeviz=" & rowDVDeviz("codDeviz").ToString)
                        newRowAct = _tblActivitati.NewRow
                        newRowAct("Name") = "Montarea echipamentelor la devizul " & OptimizareStrForSql(CStr(rowDVDeviz("DenumireDeviz")))
                        newRowAct("Start") = rowDVDeviz("dataInceput")
                        newRowAct("Finish") = rowDVDeviz("dataSfarsit")
                        newRowAct("ResourceNames") = getEchipamente(3, "D", rowDVDeviz("codDeviz"), _tblResurse)

                        _tblActivitati.Rows.Add(newRowAct)
                        validareLungimeResourceNames(newRowAct("ResourceNames").ToString, _tblActivitati)

                        Exit For
                    Next
                    bgw.ReportProgress(2, New Class_Param_Progress(dvDeviz.Length, index2, rowDVDeviz("DenumireDeviz").ToString & "..."))
                Next

                For Each rowEchObiect As DataRow In dsExportMPM.Tables("Echipamente").Select("Provenienta = 'O' And codObiect=" & rowDVObiect("codObiect").ToString)
                    newRowAct = _tblActivitati.NewRow
                    newRowAct("Name") = "Montarea echipamentelor la obiectul " & OptimizareStrForSql(CStr(rowDVObiect("DenumireObiect")))
                    newRowAct("Start") = rowDVObiect("dataInceput")
                    newRowAct("Finish") = rowDVObiect("dataSfarsit")
                    newRowAct("ResourceNames") = getEchipamente(2, "O", rowDVObiect("codObiect"), _tblResurse)

                    _tblActivitati.Rows.Add(newRowAct)
                    validareLungimeResourceNames(newRowAct("ResourceNames").ToString, _tblActivitati)

                    Exit For
                Next
            End If
            ' index counts objects in SimbolObiect order and is compared with the total object
            ' count.
            bgw.ReportProgress(1, New Class_Param_Progress(dv.Length, index, rowDVObiect("DenumireObiect").ToString & "..."))
        Next

        ' Investment-level equipment adds one resource-carrying activity at most, because of the
        ' Exit For. It is preceded by two resource-free rows at level 3 and by one at level 2.
        For Each rowEchDev As DataRow In dsExportMPM.Tables("Echipamente").Select("Provenienta = 'I'")
            If nivel > 2 Then
                newRowAct = _tblActivitati.NewRow
                newRowAct("Name") = "Montarea echipamentelor la investitia " & denumireInv
                newRowAct("Start") = dsExportMPM.Tables("DetaliiInvObDev").Compute("Min(dataInceput)", "")
                newRowAct("Finish") = dsExportMPM.Tables("DetaliiInvObDev").Compute("Max(dataSfarsit)", "")
                newRowAct("ResourceNames") = ""
                _tblActivitati.Rows.Add(newRowAct)
            End If

            If nivel > 1 Then
                newRowAct = _tblActivitati.NewRow
                newRowAct("Name") = "Montarea echipamentelor la investitia " & OptimizareStrForSql(denumireInv)
                newRowAct("Start") = dsExportMPM.Tables("DetaliiInvObDev").Compute("Min(dataInceput)", "")
                newRowAct("Finish") = dsExportMPM.Tables("DetaliiInvObDev").Compute("Max(dataSfarsit)", "")
                newRowAct("ResourceNames") = ""
                _tblActivitati.Rows.Add(newRowAct)
            End If

            newRowAct = _tblActivitati.NewRow
            newRowAct("Name") = "Montarea echipamentelor la investitia " & OptimizareStrForSql(denumireInv)
            newRowAct("Start") = dsExportMPM.Tables("DetaliiInvObDev").Compute("Min(dataInceput)", "")
            newRowAct("Finish") = dsExportMPM.Tables("DetaliiInvObDev").Compute("Max(dataSfarsit)", "")
            ' Here nivel is passed through, but getEchipamente does not read it; the codInv and
            ' 'I' filter decides the rows.
            newRowAct("ResourceNames") = getEchipamente(nivel, "I", codInv, _tblResurse)

            _tblActivitati.Rows.Add(newRowAct)
            validareLungimeResourceNames(newRowAct("ResourceNames").ToString, _tblActivitati)
            ' One pass is enough, since getEchipamente already gathers all investment equipment.
            Exit For
        Next

    End Sub

    ''' <summary>
    ''' Returns the resource string for the estimate lines selected by nivel: one line by AutoNr at
    ''' 3, a deviz at 2, an object at 1, and an empty string for any other level. It also adds each
    ''' resource's quantity into the global table.
    ''' </summary>
    Private Function getResurse(ByVal nivel As Integer, ByVal cod As Long, ByRef _tblResurse As DataTable) As String

        Dim filter As String

        ' Each filter picks different corpDeviz rows, but all three are aggregated the same way
        ' below.
        Select Case nivel
            Case 3
                filter = "AutoNr=" & cod
            Case 2
                filter = "CodDeviz=" & cod
            Case 1
                filter = "CodObiect=" & cod
            Case Else
                Return ""
        End Select

        Dim _tblResurseActivitate As New DataTable("ResurseActivitate")
        _tblResurseActivitate = creareTabelResurse()

        Dim rowCorp As DataRow, codAuto As Long, codDeviz As Long, pretUnitar As Double
        ' Each selected line is expanded through related lines sharing its codDeviz, CR_0 and
        ' Poz_0. The origin decides which of them count.
        For Each rowCorp In dsExportMPM.Tables("corpDeviz").Select(filter)
            Dim provenienta As String = rowCorp("Provenienta").ToString
            ' Under Option Compare Text the Select Case would match in any case anyway; ToUpper
            ' keeps the match independent of that option.
            Select Case provenienta.ToUpper
                Case "NC"         '' Corectate
                    ' Corrected lines (NC) draw on their related lines with another AutoNr and a
                    ' TipCorectat other than 0. The line itself is not counted.
                    Dim CR_0 As Long = rowCorp("CR_0")
                    Dim Poz_0 As Long = rowCorp("Poz_0")
                    codAuto = rowCorp("AutoNr")
                    codDeviz = rowCorp("codDeviz")

                    Dim rowCorectat As DataRow, row As DataRow
                    ' The sort order only affects the order in which resources first appear in the
                    ' resulting string.
                    For Each rowCorectat In dsExportMPM.Tables("corpDeviz").Select("codDeviz=" & codDeviz & " AND CR_0 =" & CR_0 & " AND Poz_0 =" & Poz_0 & " AND AutoNr <> " & codAuto & " AND TipCorectat<>0", "codDeviz, Poz_0, Provenienta, TipCorectat")

                        row = Nothing
                        ' Per-activity entries are keyed by codResursa and TipCorectat. A repeat
                        ' adds its CantitateCuSpor to the first match instead of adding a row.
                        For Each rowResurse As DataRow In _tblResurseActivitate.Select("codResursa=" & rowCorectat("codResursa").ToString & " AND TipResursa=" & rowCorectat("TipCorectat").ToString)
                            row = rowResurse
                            Exit For
                        Next
                        If Not row Is Nothing Then
                            row("StandardRate") = Optim.getDecimalValue(row("StandardRate")) + Optim.getDecimalValue(rowCorectat("CantitateCuSpor"))
                        Else
                            adaugResursaPeActivitate(CLng(rowCorectat("codResursa")), CInt(rowCorectat("TipCorectat")), rowCorectat("Denumire").ToString, rowCorectat("UM").ToString, Optim.getDoubleValue(rowCorectat("CantitateCuSpor")), _tblResurseActivitate)
                        End If

                        ' The global entry is keyed the same way, so totals add up across all
                        ' activities of the export.
                        Dim rowArray() As DataRow = _tblResurse.Select("codResursa=" & rowCorectat("codResursa").ToString & " AND TipResursa=" & rowCorectat("TipCorectat").ToString)
                        pretUnitar = 0

                        ' An empty price counts as 0, and 0 then wins the lowest-price comparison
                        ' below.
                        If Not IsDBNull(rowCorectat("PretUnitar")) Then
                            pretUnitar = Optim.getDoubleValue(rowCorectat("PretUnitar"))
                        End If

                        If rowArray.Length > 0 Then
                            rowArray(0)("StandardRate") = Optim.getDecimalValue(rowArray(0)("StandardRate")) + Optim.getDecimalValue(rowCorectat("CantitateCuSpor"))
                            ' For NC and A lines the global entry keeps the lower price. A stored
                            ' 8 and an incoming 6 leave 6.
                            If Optim.getDoubleValue(rowArray(0)("PretUnitar")) > pretUnitar Then
                                rowArray(0)("PretUnitar") = pretUnitar
                            End If

                        Else
                            adaugResursa(CLng(rowCorectat("codResursa")), CInt(rowCorectat("TipCorectat")), rowCorectat("Denumire").ToString, rowCorectat("UM").ToString, Optim.getDoubleValue(rowCorectat("CantitateCuSpor")), pretUnitar, _tblResurse)
                        End If
                    Next

                    ' At level 3 the string is built and returned after the first NC, A or D line.
                    ' Each resource is written with "[1]", not its quantity, e.g.
                    ' "Ciment[1];Nisip[1]".
                    If nivel = 3 Then ''Cerere de resurse pe un rand
                        Dim rezultat2 As String = "", rowResurse3 As DataRow
                        If _tblResurseActivitate.Rows.Count > 0 Then
                            For Each rowResurse3 In _tblResurseActivitate.Select()
                                rezultat2 = rezultat2 & CStr(rowResurse3("Name")).Replace(";", "") & "[1];"
                            Next
                            rezultat2 = rezultat2.Substring(0, rezultat2.Length - 1)
                        End If

                        Return rezultat2
                    End If
                ' Added lines (A) draw on every related line with another AutoNr, whatever its
                ' TipCorectat.
                Case "A"          '' Adaugate
                    Dim CR_0 As Long = rowCorp("CR_0")
                    Dim Poz_0 As Long = rowCorp("Poz_0")
                    codAuto = rowCorp("AutoNr")
                    codDeviz = rowCorp("codDeviz")

                    Dim rowNCadaugat As DataRow, row As DataRow
                    For Each rowNCadaugat In dsExportMPM.Tables("corpDeviz").Select("codDeviz = " & codDeviz & " AND CR_0 = " & CR_0 & " AND Poz_0 =" & Poz_0 & " AND AutoNr <> " & codAuto, "codDeviz, Poz_0, Provenienta, TipCorectat")
                        row = Nothing
                        For Each rowResurse As DataRow In _tblResurseActivitate.Select("codResursa=" & rowNCadaugat("codResursa").ToString & " AND TipResursa=" & rowNCadaugat("TipCorectat").ToString)
                            row = rowResurse
                            Exit For
                        Next
                        If Not row Is Nothing Then
                            row("StandardRate") = Optim.getDecimalValue(row("StandardRate")) + Optim.getDecimalValue(rowNCadaugat("CantitateCuSpor"))
                        Else
                            adaugResursaPeActivitate(CLng(rowNCadaugat("codResursa")), CInt(rowNCadaugat("TipCorectat")), rowNCadaugat("Denumire").ToString.Trim, rowNCadaugat("UM").ToString, Optim.getDoubleValue(rowNCadaugat("CantitateCuSpor")), _tblResurseActivitate)
                        End If

                        Dim rowArray() As DataRow = _tblResurse.Select("codResursa=" & rowNCadaugat("codResursa").ToString & " AND TipResursa=" & rowNCadaugat("TipCorectat").ToString)
                        pretUnitar = 0

                        If Not IsDBNull(rowNCadaugat("PretUnitar")) Then
                            pretUnitar = Optim.getDoubleValue(rowNCadaugat("PretUnitar"))
                        End If
                        If rowArray.Length > 0 Then
                            rowArray(0)("StandardRate") = Optim.getDecimalValue(rowArray(0)("StandardRate")) + Optim.getDecimalValue(rowNCadaugat("CantitateCuSpor"))
                            If Optim.getDoubleValue(rowArray(0)("PretUnitar")) > pretUnitar Then
                                rowArray(0)("PretUnitar") = pretUnitar
                            End If
                        Else
                            adaugResursa(CLng(rowNCadaugat("codResursa")), CInt(rowNCadaugat("TipCorectat")), rowNCadaugat("Denumire").ToString.Trim, rowNCadaugat("UM").ToString, Optim.getDoubleValue(rowNCadaugat("CantitateCuSpor")), pretUnitar, _tblResurse)
                        End If
                    Next

                    If nivel = 3 Then ''Cerere de resurse pe un rand
                        Dim rezultat2 As String = "", rowResurse3 As DataRow
                        If _tblResurseActivitate.Rows.Count > 0 Then
                            For Each rowResurse3 In _tblResurseActivitate.Select()
                                rezultat2 = rezultat2 & CStr(rowResurse3("Name")).Replace(";", "") & "[1];"
                            Next
                            rezultat2 = rezultat2.Substring(0, rezultat2.Length - 1)
                        End If

                        Return rezultat2
                    End If

                ' Lines of origin D draw on every related line of origin D, the line itself
                ' included.
                Case "D"            ''Arhitect
                    Dim Poz_0 As Long = rowCorp("Poz_0")
                    Dim CR_0 As Long = rowCorp("CR_0")
                    codDeviz = rowCorp("codDeviz")

                    Dim rowDeviz As DataRow, row As DataRow
                    For Each rowDeviz In dsExportMPM.Tables("corpDeviz").Select("codDeviz=" & codDeviz & " AND CR_0 =" & CR_0 & " AND Poz_0 = " & Poz_0 & " AND Provenienta='D'", "codDeviz, Poz_0, Provenienta, TipCorectat")
                        row = Nothing
                        For Each rowResurse As DataRow In _tblResurseActivitate.Select("codResursa=" & rowDeviz("codResursa").ToString & " AND TipResursa=" & rowDeviz("TipCorectat").ToString)
                            row = rowResurse
                            Exit For
                        Next
                        If Not row Is Nothing Then
                            row("StandardRate") = Optim.getDecimalValue(row("StandardRate")) + Optim.getDecimalValue(rowDeviz("CantitateCuSpor"))

                        Else
                            adaugResursaPeActivitate(CLng(rowDeviz("codResursa")), CInt(rowDeviz("TipCorectat")), rowDeviz("Denumire").ToString.Trim, rowDeviz("UM").ToString, Optim.getDoubleValue(rowDeviz("CantitateCuSpor")), _tblResurseActivitate)
                        End If

                        Dim rowArray() As DataRow = _tblResurse.Select("codResursa=" & rowDeviz("codResursa").ToString & " AND TipResursa=" & rowDeviz("TipCorectat").ToString)
                        pretUnitar = 0
                        If Not IsDBNull(rowDeviz("PretUnitar")) Then
                            pretUnitar = CDbl(Optim.getDecimalValue(rowDeviz("PretUnitar")))
                        End If

                        If rowArray.Length > 0 Then
                            rowArray(0)("StandardRate") = Optim.getDecimalValue(rowArray(0)("StandardRate")) + Optim.getDecimalValue(rowDeviz("CantitateCuSpor"))
                            ' Unlike NC and A, D lines keep the higher price. A stored 6 and an
                            ' incoming 8 leave 8.
                            If Optim.getDoubleValue(rowArray(0)("PretUnitar")) < pretUnitar Then
                                rowArray(0)("PretUnitar") = pretUnitar
                            End If
                        Else
                            adaugResursa(CLng(rowDeviz("codResursa")), CInt(rowDeviz("TipCorectat")), rowDeviz("Denumire").ToString.Trim, rowDeviz("UM").ToString, Optim.getDoubleValue(rowDeviz("CantitateCuSpor")), pretUnitar, _tblResurse)
                        End If

                    Next

                    If nivel = 3 Then ''Cerere de resurse pe un rand
                        Dim rezultat2 As String = "", rowResurse3 As DataRow
                        If _tblResurseActivitate.Rows.Count > 0 Then
                            For Each rowResurse3 In _tblResurseActivitate.Select()
                                rezultat2 = rezultat2 & CStr(rowResurse3("Name")).Replace(";", "") & "[1];"
                            Next
                            rezultat2 = rezultat2.Substring(0, rezultat2.Length - 1)
                        End If

                        Return rezultat2
                    End If

            End Select
        Next

        ' At levels 1 and 2 the string covers everything gathered from all selected lines. A level
        ' 3 call that matched no NC, A or D line ends here with an empty string.
        If nivel <> 3 Then ''Cerere de resurse pe un rand    sau mai multe randuri
            Dim rezultat2 As String = "", rowResurse3 As DataRow
            If _tblResurseActivitate.Rows.Count > 0 Then
                For Each rowResurse3 In _tblResurseActivitate.Select()
                    rezultat2 = rezultat2 & CStr(rowResurse3("Name")).Replace(";", "") & "[1];"
                Next
                rezultat2 = rezultat2.Substring(0, rezultat2.Length - 1)
            End If

            Return rezultat2
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Splits an over-long resource string across several copies of the last activity row. Each
    ''' copy holds a run of whole "Name[qty]" entries of at most 255 characters, and the copies are
    ''' numbered after the original name.
    ''' </summary>
    Private Sub validareLungimeResourceNames(ByVal resurse As String, ByRef _tblActivitati As DataTable)

        ' Strings shorter than 255 characters leave the row as it is.
        If resurse.Length < 255 Then Exit Sub

        Dim [continue] As Boolean = True
        Dim pos As Integer

        Dim lResurse As New ArrayList

        ' Each pass cuts at the last "]" within the first 255 characters and drops the ";" after
        ' it. For a 300-character string whose last "]" in range is at index 240, the first part
        ' is 241 characters, the rest starts at index 242, and that 58-character rest becomes the
        ' second part.
        While [continue]
            If resurse.Length >= 255 Then
                ' A result of -1 means no entry ends within the first 255 characters. The loop
                ' then stops, leaving whatever parts were already collected.
                pos = resurse.Substring(0, 255).LastIndexOf("]")
            Else
                pos = resurse.Length
            End If


            If pos > -1 Then
                If resurse.Length >= 255 Then
                    lResurse.Add(resurse.Substring(0, pos + 1))
                    ' True when the cut falls at the very end of the string. For a 255-character
                    ' string ending in "]", the whole string becomes one part and the rest is
                    ' empty.
                    If pos + 2 > resurse.Length Then
                        resurse = resurse.Substring(255)
                        [continue] = False	'd-oasta scapam, cel mai probabil...
                    Else
                        resurse = resurse.Substring(pos + 2)
                    End If

                Else
                    ' The remainder fits, so it is taken whole as the last part.
                    lResurse.Add(resurse.Substring(0, pos))
                    [continue] = False

                End If
            Else
                [continue] = False	'd-oasta scapam
            End If
        End While

        ' A single part leaves the row untouched, so the string stays as it was and
        ' transferActivitati later caps it at 255 characters.
        If lResurse.Count > 1 Then
            ' The row being split is assumed to be the last one in the table, so callers must call
            ' this right after adding it.
            Dim rowAct As DataRow = _tblActivitati.Rows(_tblActivitati.Rows.Count - 1)
            Dim name As String = rowAct("Name").ToString
            ' The original row becomes "Name1" with the first part; the rows added next become
            ' "Name2", "Name3" and so on, with the same Start and Finish.
            rowAct("Name") = name & "1"
            rowAct("ResourceNames") = lResurse(0)

            For index As Integer = 1 To lResurse.Count - 1
                Dim newRowAct As DataRow = _tblActivitati.NewRow
                newRowAct("Name") = name & (index + 1)
                newRowAct("Start") = rowAct("Start")
                newRowAct("Finish") = rowAct("Finish")
                newRowAct("ResourceNames") = lResurse(index)
                _tblActivitati.Rows.Add(newRowAct)
            Next
        End If

    End Sub

End Class
