' Exports the rows of a DataGridViewExport grid to the first worksheet of a SpreadsheetGear
' workbook, saves it as an Excel8 file and can then open it. ExportGrid writes data rows from row
' 2 down and header cells in row 1, and converts each visible cell according to its value type.
' Each distinct combination of colours, format, font, alignment and value type becomes one named
' workbook style. Styles are deduplicated through a typed lookup table, built by
' AdaugaStilExportGrid, and then assigned to cells. Column letters come from NextChar, which
' advances a two-character counter held by the caller.
Imports SpreadsheetGear

Public Class clsExportExcelBase
    ''' <summary>
    ''' Overwritten on every getInstance call, so it always refers to the most recently created
    ''' instance.
    ''' </summary>
    Private Shared _instantaUnica As clsExportExcelBase
    Private _workBook As IWorkbook
    Public Function workBook() As IWorkbook
        Return _workBook
    End Function
    ''' <summary>
    ''' The workbook always starts as a new, empty one from the SpreadsheetGear factory.
    ''' </summary>
    Public Sub New(ByVal fileName As String)
        _workBook = SpreadsheetGear.Factory.GetWorkbook()
    End Sub
    ''' <summary>
    ''' Every call builds a new instance with a fresh workbook, so two exports never share a
    ''' workbook.
    ''' </summary>
    Public Shared Function getInstance(ByVal fileName As String) As clsExportExcelBase
        _instantaUnica = New clsExportExcelBase(fileName)
        Return _instantaUnica
    End Function

    ''' <summary>
    ''' Advances a column name held in two characters, where a space in C1 means a one-letter
    ''' column, and returns the new name. Traced: ("  ") gives "A"; (" ","Z") sets C1 to "A" and
    ''' gives "AA"; ("A","Z") gives "BA". Callers reset both characters to spaces before each row so
    ''' that numbering restarts at column A.
    ''' </summary>
    Public Shared Function NextChar(ByRef C1 As Char, ByRef C2 As Char) As String
        ' Rolling over from Z empties C2 so that the step below restarts it at A, after C1 has
        ' been started or moved on by one letter.
        If C2 = "Z"c Then
            If C1 = " "c Then
                C1 = "A"c
            Else
                C1 = ChrW(AscW(C1) + 1)
            End If
            C2 = " "c
        End If
        If C2 = " "c Then
            C2 = "A"c
        Else
            C2 = ChrW(AscW(C2) + 1)
        End If

        ' Trim drops the leading space of a one-letter name, so "A" is returned, not " A".
        Return (C1 & C2).Trim
    End Function

    Friend Class ExportaTabelGrid
        ''' <summary>
        ''' Holds the settings of one named workbook style. Its position in listStiluriGrid equals
        ''' the Index stored in the lookup table, which is how a found row is mapped back to the
        ''' style.
        ''' </summary>
        Private Class StilExportGrid
            Public _nume As String
            Public _culoareFundal As System.Drawing.Color
            Public _culoareText As System.Drawing.Color
            Public _format As String
            Public _font As System.Drawing.Font
            Public _aliniere As DataGridViewContentAlignment
            Public _tipValoare As System.Type

            Public Sub New(ByVal nume As String, ByVal culoareFundal As System.Drawing.Color, ByVal culoareText As System.Drawing.Color, ByVal format As String, ByVal font As System.Drawing.Font, ByVal aliniere As DataGridViewContentAlignment, ByVal tipValoare As System.Type)
                _nume = nume
                _culoareFundal = culoareFundal
                _culoareText = culoareText
                _format = format
                _font = font
                _aliniere = aliniere
                _tipValoare = tipValoare
            End Sub
        End Class
        ''' <summary>
        ''' Row selection depends only on tip, and a row's own visibility is not checked. Styles
        ''' have to exist in the workbook before they are assigned, so each new combination is added
        ''' there and recorded in the lookup before any cell uses it.
        ''' </summary>
        Friend Shared Sub ExportGrid(ByRef grid As DataGridViewExport, ByVal caleFisier As String, ByVal tip As DataGridViewExport.tipExport, ByVal deschideFisier As Boolean, ByVal wrapText As Boolean)
            Dim liniiDeExportat As New List(Of DataGridViewRow)
            For Each dgvr As DataGridViewRow In grid.Rows
                Select Case tip
                    Case DataGridViewExport.tipExport.Complet
                        liniiDeExportat.Add(dgvr)
                    ' A row counts as selected when any one of its cells is selected.
                    Case DataGridViewExport.tipExport.LiniiSelectate
                        '03.07.2015 --obs: liniile selectate nu sunt la fel cu cele afisate?!! ...deci pentru export doar liniile selectate, dar or 'afisate', or 'ascunse'?!
                        Dim isSelected As Boolean = False
                        For Each cellLinie As DataGridViewCell In dgvr.Cells
                            If cellLinie.Selected = True Then isSelected = True
                        Next
                        If isSelected = True Then liniiDeExportat.Add(dgvr)
                End Select
            Next

            Dim listStiluriGrid As New List(Of StilExportGrid)
            ' The lookup is keyed on every style attribute, compared as ARGB integers, the font
            ' name, size, bold and italic, and the type name, so identical-looking cells share one
            ' style.
            Dim DSSTiluriGrid As New dsExportGridExcel.StiluriExcelDataTable

            Dim workBookLoco As IWorkbook = clsExportExcelBase.getInstance(caleFisier).workBook
            If workBookLoco.Worksheets.Count = 0 Then
                workBookLoco.Worksheets.Add()
            End If
            Dim myWorksheet As IWorksheet = workBookLoco.Worksheets(0)
            Dim myCells As IRange = myWorksheet.Cells
            ' Starts at 1 and is incremented before each row is written, so data begins in row 2
            ' and row 1 is left for the header.
            Dim curentRow As Integer = 1
            Dim curentCol1 As Char = " "c
            Dim curentCol2 As Char = " "c

            For Each dgvr As DataGridViewRow In liniiDeExportat
                curentCol1 = " "c
                curentCol2 = " "c
                curentRow += 1

                For Each dgvc As DataGridViewCell In dgvr.Cells
                    If dgvc.Visible Then
                        Dim cValoare As Object = dgvc.Value
                        Dim cCuloareFundal As System.Drawing.Color = dgvc.InheritedStyle.BackColor
                        Dim cCuloareText As System.Drawing.Color = dgvc.InheritedStyle.ForeColor
                        Dim cFormat As String = dgvc.InheritedStyle.Format
                        Dim cFont As System.Drawing.Font = dgvc.InheritedStyle.Font
                        Dim cAliniere As DataGridViewContentAlignment = dgvc.InheritedStyle.Alignment
                        Dim cTipValoare As System.Type = dgvc.ValueType
                        ' A miss means this attribute combination has not been seen yet in this
                        ' export.
                        Dim cStilDatatTable As dsExportGridExcel.StiluriExcelRow = DSSTiluriGrid.FindByCuloareFundal_ARGBCuloareText_ARGBFormatCelulaFontCelula_NumeFontCelula_SizeFontCelula_BoldFontCelula_ItalicAliniereTipValoare(cCuloareFundal.ToArgb, cCuloareText.ToArgb, cFormat, cFont.Name, cFont.Size, cFont.Bold, cFont.Italic, cAliniere, cTipValoare.ToString)
                        Dim cStil As StilExportGrid = Nothing
                        If cStilDatatTable Is Nothing Then
                            ' Named "stil_" plus the list count before adding, so names run
                            ' stil_0, stil_1 and so on, and the IndexOf stored below matches that
                            ' count.
                            cStil = New StilExportGrid("stil_" & listStiluriGrid.Count, cCuloareFundal, cCuloareText, cFormat, cFont, cAliniere, cTipValoare)
                            listStiluriGrid.Add(cStil)
                            AdaugaStilExportGrid(workBookLoco, cStil)
                            DSSTiluriGrid.AddStiluriExcelRow(listStiluriGrid.IndexOf(cStil), cCuloareFundal.ToArgb, cCuloareText.ToArgb, cFormat, cFont.Name, cFont.Size, cFont.Bold, cFont.Italic, cAliniere, cTipValoare.ToString)
                        Else
                            cStil = listStiluriGrid.Item(cStilDatatTable.Index)
                        End If
                        ' Column letters advance only for visible cells, so hidden columns leave
                        ' no gaps in the sheet.
                        Dim rangeCelula As IRange = myCells(NextChar(curentCol1, curentCol2) & curentRow.ToString)
                        ' Null or whitespace-only values produce an empty cell that still receives
                        ' the style and the wrap setting below.
                        If dgvc.Value Is Nothing OrElse dgvc.Value.ToString.Trim.Length = 0 Then
                            rangeCelula.Formula = ""
                        ElseIf cTipValoare Is GetType(Decimal) Or cTipValoare Is GetType(Double) Then
                            ' Decimal and Double values go through Optim.getDecimalValue and then
                            ' utilDB.VirgulaInPunctDec before being written as the formula.
                            rangeCelula.Formula = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(dgvc.Value))
                        ElseIf cTipValoare Is GetType(String) Or cTipValoare Is GetType(Object) Then
                            ' Text is written as a ="..." formula with every double quote removed.
                            ' When more than 250 characters remain, only the first 249 are kept.
                            If cValoare.ToString.Replace("""", "").Length > 250 Then
                                rangeCelula.Formula = "=""" & cValoare.ToString.Replace("""", "").Substring(0, 249) & """"
                            Else
                                rangeCelula.Formula = "=""" & cValoare.ToString.Replace("""", "") & """"
                            End If
                        ElseIf cTipValoare Is GetType(Date) Then
                            ' Dates are written as dd.MM.yyyy text, so 5 March 2014 becomes
                            ' 05.03.2014.
                            rangeCelula.Formula = Format(Optim.getDateValue(dgvc.Value), "dd.MM.yyyy")
                        ElseIf cTipValoare Is GetType(Integer) Then
                            rangeCelula.Formula = Optim.getIntegerValue(dgvc.Value).ToString
                        ElseIf cTipValoare Is GetType(Long) Then
                            rangeCelula.Formula = Optim.getLongValue(dgvc.Value).ToString
                        ElseIf cTipValoare Is GetType(Boolean) Then
                            ' True is written as "X" and false leaves the cell empty.
                            If Optim.getBoolValue(dgvc.Value) Then rangeCelula.Formula = "X" Else rangeCelula.Formula = ""
                        ElseIf cTipValoare Is GetType(System.Drawing.Image) Or cTipValoare.ToString = GetType(Byte).ToString & "[]" Then
                            '--nu se exportaz imagine
                        Else
                            ' Any other value type shows its type name in a message box and leaves
                            ' the cell empty, and the loop carries on.
                            MessageBox.Show(cTipValoare.ToString)
                        End If

                        rangeCelula.Style = workBookLoco.Styles(cStil._nume)
                        rangeCelula.WrapText = wrapText
                    End If
                Next
            Next

            ' The counter restarts so that the header columns line up with the data columns, which
            ' used the same visible-only order.
            curentCol1 = " "c
            curentCol2 = " "c
            '--export HEADER TABEL
            For Each dgvc As DataGridViewColumn In grid.Columns
                If dgvc.Visible Then
                    Dim literaColoana As String = NextChar(curentCol1, curentCol2)
                    Dim cValoare As Object = dgvc.HeaderText
                    Dim cCuloareFundal As System.Drawing.Color = dgvc.HeaderCell.InheritedStyle.BackColor
                    Dim cCuloareText As System.Drawing.Color = dgvc.HeaderCell.InheritedStyle.ForeColor
                    Dim cFormat As String = dgvc.HeaderCell.InheritedStyle.Format
                    Dim cFont As System.Drawing.Font = dgvc.HeaderCell.InheritedStyle.Font
                    Dim cAliniere As DataGridViewContentAlignment = dgvc.HeaderCell.InheritedStyle.Alignment
                    ' Header cells are always treated as String, so their styles never merge with
                    ' non-string data cells.
                    Dim cTipValoare As System.Type = GetType(String)

                    Dim cStilDatatTable As dsExportGridExcel.StiluriExcelRow = DSSTiluriGrid.FindByCuloareFundal_ARGBCuloareText_ARGBFormatCelulaFontCelula_NumeFontCelula_SizeFontCelula_BoldFontCelula_ItalicAliniereTipValoare(cCuloareFundal.ToArgb, cCuloareText.ToArgb, cFormat, cFont.Name, cFont.Size, cFont.Bold, cFont.Italic, cAliniere, cTipValoare.ToString)
                    Dim cStil As StilExportGrid = Nothing

                    If cStilDatatTable Is Nothing Then
                        cStil = New StilExportGrid("stil_" & listStiluriGrid.Count, cCuloareFundal, cCuloareText, cFormat, cFont, cAliniere, cTipValoare)
                        listStiluriGrid.Add(cStil)
                        AdaugaStilExportGrid(workBookLoco, cStil)
                        DSSTiluriGrid.AddStiluriExcelRow(listStiluriGrid.IndexOf(cStil), cCuloareFundal.ToArgb, cCuloareText.ToArgb, cFormat, cFont.Name, cFont.Size, cFont.Bold, cFont.Italic, cAliniere, cTipValoare.ToString)
                    Else
                        cStil = listStiluriGrid.Item(cStilDatatTable.Index)
                    End If
                    Dim rangeCelula As IRange = myCells(literaColoana & "1")

                    If cValoare.ToString.Replace("""", "").Length > 250 Then
                        rangeCelula.Formula = "=""" & cValoare.ToString.Replace("""", "").Substring(0, 249) & """"
                    Else
                        rangeCelula.Formula = "=""" & cValoare.ToString.Replace("""", "") & """"
                    End If

                    rangeCelula.Style = workBookLoco.Styles(cStil._nume)
                    ' Headers always wrap, whatever wrapText is.
                    rangeCelula.WrapText = True

                    ' Converts the grid column width in pixels to a sheet column width, clamped to
                    ' the range 5 to 255. Example: 100 px gives (100-6)/7 = 13.43, and 20 px gives
                    ' 2 and is raised to 5.
                    Dim lungimeMaxCol As Double = (dgvc.Width - 6) / 7
                    If lungimeMaxCol > 255 Then lungimeMaxCol = 255
                    If lungimeMaxCol < 5 Then lungimeMaxCol = 5
                    myCells(literaColoana & "1").ColumnWidth = Math.Round(lungimeMaxCol, 2)
                End If
            Next


            ' Set only once all cells are written.
            myWorksheet.WindowInfo.FreezePanes = True

            ' Excel8 is the binary .xls format, and an existing file at caleFisier is written over
            ' by SaveAs.
            workBookLoco.SaveAs(caleFisier, FileFormat.Excel8)

            ' Process.Start opens the file with whatever program the system associates with it.
            If deschideFisier Then Process.Start(caleFisier)
        End Sub

        ''' <summary>
        ''' Creates the named style if the workbook lacks it, then applies borders, font, colours,
        ''' number format and alignment. Calling it again with the same name overwrites those
        ''' settings.
        ''' </summary>
        Private Shared Sub AdaugaStilExportGrid(ByRef workBookLoco As IWorkbook, ByVal stil As StilExportGrid)
            If workBookLoco.Styles(stil._nume) Is Nothing Then
                workBookLoco.Styles.Add(stil._nume)
            End If

            ' All four edges get a continuous border, so every exported cell is boxed.
            workBookLoco.Styles(stil._nume).Borders(BordersIndex.EdgeTop).LineStyle = LineStyle.Continous
            workBookLoco.Styles(stil._nume).Borders(BordersIndex.EdgeBottom).LineStyle = LineStyle.Continous
            workBookLoco.Styles(stil._nume).Borders(BordersIndex.EdgeRight).LineStyle = LineStyle.Continous
            workBookLoco.Styles(stil._nume).Borders(BordersIndex.EdgeLeft).LineStyle = LineStyle.Continous

            workBookLoco.Styles(stil._nume).Font.Name = stil._font.Name
            workBookLoco.Styles(stil._nume).Font.Size = stil._font.Size
            workBookLoco.Styles(stil._nume).Font.Bold = stil._font.Bold
            workBookLoco.Styles(stil._nume).Font.Italic = stil._font.Italic

            workBookLoco.Styles(stil._nume).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(stil._culoareText.ToArgb)
            workBookLoco.Styles(stil._nume).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(stil._culoareFundal.ToArgb)
            ' A grid format such as "N2" is replaced with SetariFormatare.getFormatNumere(2). A
            ' format that is not N followed by digits is kept as it is.
            If stil._format.StartsWith("N") AndAlso IsNumeric(stil._format.Replace("N", "")) Then
                stil._format = SetariFormatare.getFormatNumere(Optim.getLongValue(stil._format.Replace("N", "")))
            End If

            ' If SpreadsheetGear rejects the format string, the exception is ignored and the style
            ' keeps its default number format.
            Try
                workBookLoco.Styles(stil._nume).NumberFormat = stil._format
            Catch ex As Exception
            End Try

            ' Vertical and horizontal alignment are taken separately from the combined grid value.
            ' NotSet matches no case, so it leaves both at the style defaults.
            Select Case stil._aliniere
                Case DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.BottomLeft, DataGridViewContentAlignment.BottomRight
                    workBookLoco.Styles(stil._nume).VerticalAlignment = VAlign.Bottom
                Case DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight
                    workBookLoco.Styles(stil._nume).VerticalAlignment = VAlign.Center
                Case DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.TopLeft, DataGridViewContentAlignment.TopRight
                    workBookLoco.Styles(stil._nume).VerticalAlignment = VAlign.Top
            End Select
            Select Case stil._aliniere
                Case DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.TopCenter
                    workBookLoco.Styles(stil._nume).HorizontalAlignment = HAlign.Center
                Case DataGridViewContentAlignment.BottomLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.TopLeft
                    workBookLoco.Styles(stil._nume).HorizontalAlignment = HAlign.Left
                Case DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.TopRight
                    workBookLoco.Styles(stil._nume).HorizontalAlignment = HAlign.Right
            End Select
        End Sub
    End Class
End Class
