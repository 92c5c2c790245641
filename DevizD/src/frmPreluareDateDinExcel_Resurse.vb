' Imports values from an Excel workbook into the materials grid of the owning resource form,
' matching rows on key columns the user picks. Choosing a file reads its sheets and lists the grid
' headers the file shares; the user moves those entries into a match list and an update list, and
' the import button checks these choices first. The import turns each entry into a prefixed, typed
' column name and copies the rows of every sheet that holds all chosen headers into one table.
' Then, for each grid row, it builds a filter from that row's match cells and writes the first
' matching sheet row's update values into the grid. The three list boxes and _lista hold the state
' every step shares, and Option Compare Text makes the = and <> string tests here ignore case.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports System.IO

Public Class frmPreluareDateDinExcel_Resurse
    ''' <summary>
    ''' Resource form whose current table decides what may be imported and whose dgvResurse grid is
    ''' both the source of headers and match values and the target of the written values.
    ''' </summary>
    Public _lista As frmResurse

    Public Sub New(ByRef lista As frmResurse)
        InitializeComponent()
        _lista = lista
        ' MySetup reads _lista, so the field must be assigned before it runs.
        MySetup()
    End Sub

    Private Sub MySetup()
        Dim Titlu As String = ""
        ' Only the materials table gets a usable title and radio captions; any other page only
        ' gets a message saying nothing can be imported, and later steps also refuse it because
        ' each of them tests the same condition.
        If _lista.getResursaCurenta Is _lista.TblMaterialeCAEN Then
            Titlu = "Selectati fisierul Excel cu materiale din care urmeaza sa preluati date."
            rbtToate.Text = "Toate materiale tabel"
            rbtSelectie.Text = "Doar materiale selectate din tabel"
        Else
            Titlu = "Nu puteti prelua nimic aferent paginii din care ati apelat functia"
        End If
        lblTitlu.Text = Titlu

        lstColoaneComune.Items.Clear()
        lstColoaneSET.Items.Clear()
        lstColoaneWHERE.Items.Clear()
    End Sub

    ''' <summary>
    ''' Fills arrColComune with "[ Header ]" entries for grid headers found as columns in any sheet.
    ''' It returns True only when at least one entry was found, and shows its own message on every
    ''' False.
    ''' </summary>
    Private Function excelValid(ByVal caleExcel As String, ByRef arrColComune As ArrayList) As Boolean
        Dim dsDate As New dsImportResurseXLS
        Dim excelReader As Excel.IExcelDataReader = Nothing
        Dim fs As FileStream
        Try
            fs = File.Open(caleExcel, FileMode.Open, FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show("Fisierul nu poate fi deschis pentru citire" & vbNewLine & vbNewLine & ex.ToString)
            Return False
        End Try

        ' Errors from the binary reader are swallowed so that a failure just leads to the second
        ' attempt below.
        Try
            excelReader = Excel.ExcelReaderFactory.CreateBinaryReader(fs)
        Catch
        End Try
        ' The stream is closed and reopened before the OpenXml attempt, so the second reader
        ' starts at the beginning of the file rather than wherever the binary reader stopped.
        If excelReader Is Nothing OrElse excelReader.ExceptionMessage IsNot Nothing Then
            fs.Close()
            fs = File.Open(caleExcel, FileMode.Open, FileAccess.Read)
            excelReader = Nothing
            Try
                excelReader = Excel.ExcelReaderFactory.CreateOpenXmlReader(fs)
            Catch
            End Try
        End If

        If excelReader Is Nothing Then
            MessageBox.Show("Acest tip de fisier nu poate fi citit de aplicatie." & vbNewLine & _
            "Va trebui sa il salvati in format Excel (xls)")
            Return False
        End If
        ' Makes each sheet's first row the DataTable column names, which is what lets the Contains
        ' checks below compare them with grid header text.
        excelReader.IsFirstRowAsColumnNames = True

        Dim excelSet As DataSet = excelReader.AsDataSet

        excelReader.Close()

        For Each dt As DataTable In excelSet.Tables
            Dim nume As String = dt.TableName

            ' For materials, any editable grid column can be offered, but read-only ones only when
            ' their header is codmaterial or um; for other resources nothing is added, so the
            ' function ends in the warning.
            For Each dgvColumn As DataGridViewColumn In _lista.dgvResurse.Columns
                If _lista.getResursaCurenta Is _lista.TblMaterialeCAEN AndAlso dgvColumn.ReadOnly = False Then
                    If dt.Columns.Contains(dgvColumn.HeaderText) Then
                        ' The bracket-and-space wrapping is undone later by Substring(2) and
                        ' Replace(" ]", "") in getStructuraTabelSET_WHERE: "[ Pret ]" becomes
                        ' "Pret".
                        arrColComune.Add("[ " & dgvColumn.HeaderText & " ]")
                    End If
                ElseIf _lista.getResursaCurenta Is _lista.TblMaterialeCAEN AndAlso dgvColumn.ReadOnly = True Then
                    If dgvColumn.HeaderText.ToLower = "codmaterial" _
                    OrElse dgvColumn.HeaderText.ToLower = "um" Then
                        If dt.Columns.Contains(dgvColumn.HeaderText) Then
                            arrColComune.Add("[ " & dgvColumn.HeaderText & " ]")
                        End If
                    End If
                End If
            Next
        Next
        If arrColComune.Count > 0 Then
            Return True
        Else
            MessageBox.Show("Excelul nu contine coloane comune cu resursele din tabel!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure: a path is chosen, some columns are
    ''' listed, the match list is not empty, for materials the match list holds "[ codMaterial ]" or
    ''' "[ Cod ]", and the update list is not empty.
    ''' </summary>
    Private Function importValid() As Boolean
        If txtCaleExcel.Text.Length <= 0 Then
            MessageBox.Show("Selectati fisierul excel din care doriti sa preluati date !", _
            "Atentie", MessageBoxButtons.OK)
            Return False
        ElseIf lstColoaneComune.Items.Count <= 0 AndAlso lstColoaneSET.Items.Count <= 0 AndAlso lstColoaneSET.Items.Count <= 0 Then
            MessageBox.Show("Selectati un fisier excel cu date valide", "Atentie", MessageBoxButtons.OK)
            Return False
        ElseIf lstColoaneWHERE.Items.Count <= 0 Then
            MessageBox.Show("Lipsesc coloanele de <<imperechere>> !", _
            "Atentie", MessageBoxButtons.OK)
            Return False
        ElseIf lstColoaneWHERE.Items.Count > 0 AndAlso _lista.getResursaCurenta Is _lista.TblMaterialeCAEN AndAlso lstColoaneWHERE.Items.IndexOf("[ codMaterial ]") < 0 AndAlso lstColoaneWHERE.Items.IndexOf("[ Cod ]") < 0 Then
            MessageBox.Show("Nu figureaza coloana Cod la <<imperechere>>! E indicat sa o adaugati!", _
                    "Atentie", MessageBoxButtons.OK)
            Return False
        ElseIf lstColoaneSET.Items.Count <= 0 Then
            MessageBox.Show("Lipsesc coloanele de actualizare date!", "Atentie", MessageBoxButtons.OK)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Copies the selected common entries into the match list first, then removes from the common
    ''' list every entry now in the match list; removal is kept out of the first loop, which walks
    ''' the common list's own selection.
    ''' </summary>
    Private Sub btnAddColWHERE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddColWHERE.Click
        If lstColoaneComune.Items.Count > 0 AndAlso lstColoaneComune.SelectedItems.Count > 0 Then
            For Each o As Object In lstColoaneComune.SelectedItems
                lstColoaneWHERE.Items.Add(o.ToString)
            Next
            For Each o As Object In lstColoaneWHERE.Items
                If lstColoaneComune.Items.IndexOf(o.ToString) > -1 Then lstColoaneComune.Items.RemoveAt(lstColoaneComune.Items.IndexOf(o.ToString))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the add handler: selected match entries go back to the common list and are then
    ''' removed from the match list.
    ''' </summary>
    Private Sub btnRemoveColWHERE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveColWHERE.Click
        If lstColoaneWHERE.Items.Count > 0 AndAlso lstColoaneWHERE.SelectedItems.Count > 0 Then
            For Each o As Object In lstColoaneWHERE.SelectedItems
                lstColoaneComune.Items.Add(o.ToString)
            Next
            For Each o As Object In lstColoaneComune.Items
                If lstColoaneWHERE.Items.IndexOf(o.ToString) > -1 Then lstColoaneWHERE.Items.RemoveAt(lstColoaneWHERE.Items.IndexOf(o.ToString))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same two-pass move as the match list, with the update list as the target.
    ''' </summary>
    Private Sub btnAddColSET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddColSET.Click
        If lstColoaneComune.Items.Count > 0 AndAlso lstColoaneComune.SelectedItems.Count > 0 Then
            For Each o As Object In lstColoaneComune.SelectedItems
                lstColoaneSET.Items.Add(o.ToString)
            Next
            For Each o As Object In lstColoaneSET.Items
                If lstColoaneComune.Items.IndexOf(o.ToString) > -1 Then lstColoaneComune.Items.RemoveAt(lstColoaneComune.Items.IndexOf(o.ToString))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns selected update entries to the common list, then drops them from the update list.
    ''' </summary>
    Private Sub btnRemoveColSET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveColSET.Click
        If lstColoaneSET.Items.Count > 0 AndAlso lstColoaneSET.SelectedItems.Count > 0 Then
            For Each o As Object In lstColoaneSET.SelectedItems
                lstColoaneComune.Items.Add(o.ToString)
            Next
            For Each o As Object In lstColoaneComune.Items
                If lstColoaneSET.Items.IndexOf(o.ToString) > -1 Then lstColoaneSET.Items.RemoveAt(lstColoaneSET.Items.IndexOf(o.ToString))
            Next
        End If
    End Sub

    ''' <summary>
    ''' The lists are filled by PreluareContinutExcel. If the file cannot be opened or read, it
    ''' returns before they are built, so arrWHERE stays empty and matching is skipped.
    ''' </summary>
    Private Sub startImport()
        Dim arrWHERE As New ArrayList
        Dim arrSET As New ArrayList
        Dim dtResurseExcel As DataTable = PreluareContinutExcel(txtCaleExcel.Text, arrWHERE, arrSET)
        If arrWHERE.Count > 0 AndAlso _lista.getResursaCurenta Is _lista.TblMaterialeCAEN Then
            imperechereLinii(dtResurseExcel, arrWHERE, arrSET, _lista.dgvResurse)
        End If
    End Sub

    ''' <summary>
    ''' Returns a table whose columns are the prefixed names from getStructuraTabelSET_WHERE. Each
    ''' prefix fixes the conversion: D__ Decimal, S__ String, E__ DateTime, B__ Boolean. The part
    ''' after the three-character prefix is the sheet header the value is read from.
    ''' </summary>
    Private Function PreluareContinutExcel(ByVal caleExcel As String, ByRef arrWHERE As ArrayList, ByRef arrSET As ArrayList) As DataTable
        Dim dtResurse As New DataTable("Resurse")
        Dim excelReader As Excel.IExcelDataReader = Nothing
        Dim fs As FileStream
        Try
            fs = File.Open(caleExcel, FileMode.Open, FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show("Fisierul nu poate fi deschis pentru citire" & vbNewLine & vbNewLine & ex.ToString)
            Return dtResurse
        End Try

        ' Same binary-then-OpenXml fallback as excelValid, including reopening the stream before
        ' the second reader.
        Try
            excelReader = Excel.ExcelReaderFactory.CreateBinaryReader(fs)
        Catch
        End Try

        If excelReader Is Nothing OrElse excelReader.ExceptionMessage IsNot Nothing Then
            fs.Close()
            fs = File.Open(caleExcel, FileMode.Open, FileAccess.Read)
            excelReader = Nothing
            Try
                excelReader = Excel.ExcelReaderFactory.CreateOpenXmlReader(fs)
            Catch
            End Try
        End If

        If excelReader Is Nothing Then
            MessageBox.Show("Acest tip de fisier nu poate fi citit de aplicatie." & vbNewLine & _
            "Va trebui sa il salvati in format Excel (xls)")
            Return dtResurse
        End If

        excelReader.IsFirstRowAsColumnNames = True

        Dim excelSet As DataSet = excelReader.AsDataSet
        excelReader.Close()

        ' Must run before the row loop: it creates the typed columns that drExport.Item(col)
        ' writes into and fills the two lists the loop walks.
        getStructuraTabelSET_WHERE(dtResurse, arrWHERE, arrSET)

        ' Rows from every sheet go into one table. A sheet that lacks any chosen header is
        ' skipped.
        For Each dt As DataTable In excelSet.Tables
            Dim nume As String = dt.TableName
            Dim nr As Integer = 0
            If Not foaieContineColoane(dt, arrWHERE, arrSET) Then Continue For
            For Each drExcel As DataRow In dt.Select
                nr += 1
                Dim drExport As DataRow = dtResurse.NewRow
                For Each col As String In arrWHERE
                    ' Match columns are only ever D__ or S__, since getStructuraTabelSET_WHERE
                    ' makes nothing else for them.
                    Dim cod As String = col.Substring(0, 3)
                    If cod = "D__" Then
                        Dim coloanaCitita As String = drExcel.Item(col.Substring(3)).ToString
                        ' CDec throws if FormatareNumar returns text that is not a number, which
                        ' aborts the whole import.
                        drExport.Item(col) = CDec(Optim.FormatareNumar(coloanaCitita))
                    Else
                        ' Text match values go through OptimizareStrForSql here, while
                        ' imperechereLinii passes the grid side through OptimizareStrForExcel, so
                        ' a match needs both helpers to yield equal text.
                        drExport.Item(col) = utilDB.OptimizareStrForSql(Optim.getStringValue(drExcel.Item(col.Substring(3)).ToString), True)
                    End If
                Next
                For Each col As String In arrSET
                    Dim cod As String = col.Substring(0, 3)
                    If cod = "S__" Then
                        drExport.Item(col) = utilDB.OptimizareStrForSql(Optim.getStringValue(drExcel.Item(col.Substring(3)).ToString), True)
                    ElseIf cod = "E__" Then
                        drExport.Item(col) = Optim.getDateValue(drExcel.Item(col.Substring(3)).ToString)
                    ElseIf cod = "B__" Then
                        drExport.Item(col) = Optim.getBoolValue(drExcel.Item(col.Substring(3)).ToString)
                    ElseIf cod = "D__" Then
                        Dim coloanaCitita As String = drExcel.Item(col.Substring(3)).ToString
                        drExport.Item(col) = CDec(Optim.FormatareNumar(coloanaCitita))
                    End If
                Next
                dtResurse.Rows.Add(drExport)
            Next
        Next

        Return dtResurse
    End Function

    ''' <summary>
    ''' Stops at the first header missing from the sheet, checking match columns and then update
    ''' columns; each prefix is stripped with Substring(3).
    ''' </summary>
    Private Function foaieContineColoane(ByVal dt As DataTable, ByVal arrWHERE As ArrayList, ByVal arrSET As ArrayList) As Boolean
        For Each col As String In arrWHERE
            If Not dt.Columns.Contains(col.Substring(3)) Then Return False
        Next
        For Each col As String In arrSET
            If Not dt.Columns.Contains(col.Substring(3)) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Converts list entries into prefixed column names, adding each to dtResurse and to the
    ''' matching list in the same order. In the match list, a name containing codmaterial becomes
    ''' Decimal and anything else String.
    ''' </summary>
    Private Sub getStructuraTabelSET_WHERE(ByRef dtResurse As DataTable, ByRef arrWHERE As ArrayList, ByRef arrSET As ArrayList)
        For Each Coloana As String In lstColoaneWHERE.Items
            If Coloana.ToLower.IndexOf("codmaterial") > -1 Then
                dtResurse.Columns.Add("D__" & Coloana.Substring(2).Replace(" ]", ""), Type.GetType("System.Decimal"))
                arrWHERE.Add("D__" & Coloana.Substring(2).Replace(" ]", ""))
            Else
                dtResurse.Columns.Add("S__" & Coloana.Substring(2).Replace(" ]", ""), Type.GetType("System.String"))
                arrWHERE.Add("S__" & Coloana.Substring(2).Replace(" ]", ""))
            End If
        Next

        For Each Coloana As String In Me.lstColoaneSET.Items
            ' The tests run in order, so numeric keywords win. "Data_pret" contains "pret" and
            ' becomes D__ rather than E__. A name with both "pret" and "moneda" is kept out of the
            ' numeric branch and becomes S__ unless it contains another keyword, which leaves it
            ' as text for the "lei" default in imperechereLinii.
            If Coloana.ToLower.IndexOf("cantitate") > -1 _
            OrElse (Coloana.ToLower.IndexOf("pret") > -1 AndAlso Coloana.ToLower.IndexOf("moneda") = -1) _
            OrElse Coloana.ToLower.IndexOf("spor") > -1 _
            OrElse Coloana.ToLower.IndexOf("greutate") > -1 _
            OrElse Coloana.ToLower.IndexOf("distanta") > -1 _
            OrElse Coloana.ToLower.IndexOf("viteza") > -1 _
            OrElse Coloana.ToLower.IndexOf("capacitate") > -1 _
            OrElse Coloana.ToLower.IndexOf("fraht") > -1 _
            OrElse Coloana.ToLower.IndexOf("grupa_dc") > -1 _
            OrElse Coloana.ToLower.IndexOf("raport") > -1 _
            Then
                dtResurse.Columns.Add("D__" & Coloana.Substring(2).Replace(" ]", ""), Type.GetType("System.Decimal"))
                arrSET.Add("D__" & Coloana.Substring(2).Replace(" ]", ""))
            ElseIf Coloana.ToLower.IndexOf("validat") > -1 _
            OrElse Coloana.ToLower.IndexOf("vagonabil") > -1 Then
                dtResurse.Columns.Add("B__" & Coloana.Substring(2).Replace(" ]", ""), Type.GetType("System.Boolean"))
                arrSET.Add("B__" & Coloana.Substring(2).Replace(" ]", ""))
            ElseIf Coloana.ToLower.IndexOf("data") > -1 Then
                dtResurse.Columns.Add("E__" & Coloana.Substring(2).Replace(" ]", ""), Type.GetType("System.DateTime"))
                arrSET.Add("E__" & Coloana.Substring(2).Replace(" ]", ""))
            Else
                dtResurse.Columns.Add("S__" & Coloana.Substring(2).Replace(" ]", ""), Type.GetType("System.String"))
                arrSET.Add("S__" & Coloana.Substring(2).Replace(" ]", ""))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Maps each prefixed name to the grid column Name whose HeaderText matches it. It then fills
    ''' each grid row's update cells from the first sheet row whose match values equal that grid
    ''' row's, and leaves unmatched grid rows untouched.
    ''' </summary>
    Private Sub imperechereLinii(ByVal dtResurseExcel As DataTable, ByRef arrWHERE As ArrayList, ByRef arrSET As ArrayList, ByRef dgv As DataGridViewExport)
        Dim diCol_Where As New Dictionary(Of String, String)
        Dim diCol_Set As New Dictionary(Of String, String)
        For Each col As DataGridViewColumn In dgv.Columns
            ' For materials, read-only grid columns are never written or matched, except
            ' codmaterial and um. Because WHERE is tested before SET, a header listed in both would count
            ' only as a match column.
            If _lista.getResursaCurenta Is _lista.TblMaterialeCAEN AndAlso col.ReadOnly = True AndAlso col.Name.ToLower <> "codmaterial" AndAlso col.HeaderText.ToLower <> "codmaterial" AndAlso col.HeaderText.ToLower <> "um" Then Continue For
            ' The prefixed key is compared with ArrayList.Contains, which uses Equals. The grid
            ' header must therefore match the name taken from the list entry exactly, case
            ' included.
            If arrWHERE.Contains("S__" & col.HeaderText) Then
                diCol_Where.Add("S__" & col.HeaderText, col.Name)
            ElseIf arrWHERE.Contains("D__" & col.HeaderText) Then
                diCol_Where.Add("D__" & col.HeaderText, col.Name)
            ElseIf arrWHERE.Contains("E__" & col.HeaderText) Then
                diCol_Where.Add("E__" & col.HeaderText, col.Name)
            ElseIf arrWHERE.Contains("B__" & col.HeaderText) Then
                diCol_Where.Add("B__" & col.HeaderText, col.Name)
            ElseIf arrSET.Contains("S__" & col.HeaderText) Then
                diCol_Set.Add("S__" & col.HeaderText, col.Name)
            ElseIf arrSET.Contains("D__" & col.HeaderText) Then
                diCol_Set.Add("D__" & col.HeaderText, col.Name)
            ElseIf arrSET.Contains("E__" & col.HeaderText) Then
                diCol_Set.Add("E__" & col.HeaderText, col.Name)
            ElseIf arrSET.Contains("B__" & col.HeaderText) Then
                diCol_Set.Add("B__" & col.HeaderText, col.Name)
            End If
        Next

        ' The rows come from utilControale.randuriCuSelectie_Toate, driven by rbtSelectie, which
        ' MySetup captions as selected materials only.
        For Each randDgv As DataGridViewRow In utilControale.randuriCuSelectie_Toate(dgv, rbtSelectie.Checked)
            Dim strWhere As String = ""
            For Each colWhere As String In arrWHERE
                Dim cel As DataGridViewCell
                ' Item throws KeyNotFoundException when no grid column passed the filter above for
                ' colWhere. Every match column needs an editable grid column with that
                ' header, or must be codmaterial or um.
                cel = randDgv.Cells(diCol_Where.Item(colWhere))
                Dim cod As String = colWhere.Substring(0, 3)
                If cod = "S__" Then
                    ' Each term starts with " AND " and Substring(4) later cuts off the first one.
                    ' Match columns D__codMaterial and S__Denumire holding 1024 and Otel give "
                    ' [D__codMaterial] = 1024 AND [S__Denumire] = 'Otel'" as the DataTable filter.
                    strWhere &= " AND [" & colWhere & "] = '" & utilDB.OptimizareStrForExcel(Optim.getStringValue(cel.Value)) & "'"
                ElseIf cod = "D__" Then
                    strWhere &= " AND [" & colWhere & "] = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(cel.Value))
                ElseIf cod = "E__" Then
                    strWhere &= " AND " & colWhere & " = " & Optim.DataInString(Optim.getDateValue(cel.Value))
                ElseIf cod = "B__" Then
                    strWhere &= " AND " & colWhere & " = " & Optim.getBoolValue(cel.Value)
                End If
            Next

            ' When several sheet rows match, only the first one Select returns is used.
            If dtResurseExcel.Select(strWhere.Substring(4)).Length > 0 Then
                Dim drExcel As DataRow = dtResurseExcel.Select(strWhere.Substring(4))(0)
                For Each colSet As String In arrSET
                    Dim cel As DataGridViewCell
                    ' Like the match lookup, this throws KeyNotFoundException when no grid column
                    ' passed the filter above for colSet.
                    cel = randDgv.Cells(diCol_Set.Item(colSet))
                    Dim cod As String = colSet.Substring(0, 3)
                    If cod = "S__" Then
                        ' An empty currency value from the sheet is written as "lei" instead of an
                        ' empty string.
                        If colSet.ToLower.IndexOf("moneda") > -1 _
                        AndAlso Optim.getStringValue(drExcel(colSet)) = "" Then
                            cel.Value = "lei"
                        Else
                            cel.Value = Optim.getStringValue(drExcel(colSet))
                        End If
                    ElseIf cod = "D__" Then
                        cel.Value = Optim.getDecimalValue(drExcel(colSet))
                    ElseIf cod = "E__" Then
                        cel.Value = Optim.getDateValue(drExcel(colSet))
                    ElseIf cod = "B__" Then
                        cel.Value = Optim.getBoolValue(drExcel(colSet))
                    End If
                Next
                If _lista.getResursaCurenta Is _lista.TblMaterialeCAEN Then
                    ' Appends an import note to the Obs_DC cell of each updated row, so the grid
                    ' must have a column with that name. Day 5 of month 3 gives " import 5.3 "
                    ' followed by the four-digit year.
                    Dim celDataImport As DataGridViewCell = randDgv.Cells("Obs_DC")
                    celDataImport.Value = Optim.getStringValue(celDataImport.Value) & " import " & Now.Day & "." & Now.Month & " " & Now.Year
                End If
            End If
        Next
        ' Shown after the loop whether or not any grid row found a match.
        MessageBox.Show("Preluare date incheiata cu succes!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        If importValid() = False Then Exit Sub
        startImport()
    End Sub

    ''' <summary>
    ''' Only .xls files are offered. The chosen path decides whether import is allowed: paths with
    ''' no double backslash only for the Beneficiar application type, and paths starting with one
    ''' only in Corporatist mode or for the Firma type. Every other case gets the same warning.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim openFileDialog As New OpenFileDialog

        Dim caleFisierImportExport As String = GetCaleImportDateBP()
        openFileDialog.InitialDirectory = caleFisierImportExport
        openFileDialog.RestoreDirectory = True
        openFileDialog.Multiselect = False
        openFileDialog.Title = "Selectati fisierul din care preluati date"
        openFileDialog.Filter = "Microsoft Excel files|*.xls"

        Dim arrColComune As New ArrayList
        Dim formatareCelula As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        If openFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' In Visual Basic "\\" is two literal backslashes, so this tests for a network-style
            ' path rather than one backslash.
            If openFileDialog.FileName.IndexOf("\\") = -1 AndAlso clsDrepturiAplicatie.tipAplicatie = clsDrepturiAplicatie.tipuriAplicatie.Beneficiar Then
                txtCaleExcel.Text = openFileDialog.FileName
                ' The column lists are refilled only when excelValid finds shared columns;
                ' otherwise the path stays in the text box and the old lists are kept.
                If excelValid(txtCaleExcel.Text, arrColComune) Then afisareColoaneComune(arrColComune)
            ElseIf openFileDialog.FileName.IndexOf("\\") = 0 Then
                If formatareCelula.getModDeLucru = clsFormatareCelulaGrid.moduriDeLucru.Corporatist OrElse clsDrepturiAplicatie.tipAplicatie = clsDrepturiAplicatie.tipuriAplicatie.Firma Then
                    txtCaleExcel.Text = openFileDialog.FileName
                    If excelValid(txtCaleExcel.Text, arrColComune) = False Then Exit Sub
                    afisareColoaneComune(arrColComune)
                Else
                    MessageBox.Show("Fisierul din care preluati date trebuie sa fie pe calculatorul dvs", _
                    "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("Fisierul din care preluati date trebuie sa fie pe calculatorul dvs", _
                    "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the ImportDateSurse value under CaleImportExport, or an empty string when the stored
    ''' value is "novalue".
    ''' </summary>
    Private Function GetCaleImportDateBP() As String
        Dim strCaleImportDate As String = ""
        Dim caleRegistryImportDate As String = "ImportDateSurse"

        If clsFormatareCheckBox.regKey_DevizD_Value("\CaleImportExport\", caleRegistryImportDate).ToString() <> "novalue" _
        AndAlso Not IsNothing(clsFormatareCheckBox.regKey_DevizD_Value("\CaleImportExport\", caleRegistryImportDate)) Then
            strCaleImportDate = clsFormatareCheckBox.regKey_DevizD_Value("\CaleImportExport\", caleRegistryImportDate).ToString
        End If
        Return strCaleImportDate
    End Function

    ''' <summary>
    ''' Clearing the match and update lists as well drops choices made for a previous file, whose
    ''' columns may not exist in the new one.
    ''' </summary>
    Private Sub afisareColoaneComune(ByVal arrColComune As ArrayList)
        lstColoaneComune.Items.Clear()
        lstColoaneSET.Items.Clear()
        lstColoaneWHERE.Items.Clear()

        If arrColComune.Count > 0 Then
            For Each Coloana As String In arrColComune
                lstColoaneComune.Items.Add(Coloana)
            Next
        End If
    End Sub
End Class
