Option Compare Text

Imports GarneTo.Utilitare
Imports Garneto.ComparativInvestitii

''' <summary>
''' Holds one shared sheet-naming helper and the nested exporter classes; each exporter writes into
''' the workbook that the base class returns for a file path.
''' </summary>
Public Class clsExportExcel
    Inherits GarneTo.Utilitare.clsExportExcelBase
    ''' <summary>
    ''' Private, so an instance can only be created from inside this class; every entry point shown
    ''' is Shared and reaches its workbook through clsExportExcelBase.getInstance instead.
    ''' </summary>
    Private Sub New(ByVal fileName As String)
        MyBase.New(fileName)
    End Sub

    ''' <summary>
    ''' Sheet name for one naming attempt: characters Excel does not allow in sheet names become _,
    ''' and the name is shortened so that, with its counter suffix, it fits in 31 characters.
    ''' </summary>
    Private Shared Function numeFoaieExcel(ByVal numeFoaie As String, ByVal indice As Integer) As String
        ' With indice 0 there is no suffix, so the first attempt uses the plain name; indice 3
        ' gives "(3)". IIf evaluates both branches, which does no harm here because CStr of an
        ' Integer cannot fail.
        Dim sufix As String = IIf(indice = 0, "", "(" & CStr(indice) & ")").ToString
        ' Concatenating with "" turns a Nothing name into an empty string, so Replace and Length
        ' below never run on Nothing.
        numeFoaie = numeFoaie & ""
        ' Each of the seven characters that Excel rejects in sheet names is replaced one by one,
        ' so "Cap 1/2 [A]" becomes "Cap 1_2 _A_".
        For Each caracter As Char In ":\/?*[]"
            numeFoaie = numeFoaie.Replace(caracter, "_"c)
        Next
        ' Only the base name is cut, never the suffix: a 40-character name tried with indice 12
        ' keeps its first 27 characters plus "(12)", 31 in all. A name that already fits with its
        ' suffix is left whole.
        If numeFoaie.Length + sufix.Length > 31 Then numeFoaie = numeFoaie.Substring(0, 31 - sufix.Length)
        Return numeFoaie & sufix
    End Function

    ''' <summary>
    ''' One sheet to export: the grid page whose rows and columns are copied, and the requested
    ''' sheet name, which every writer passes through numeFoaieExcel before assigning it. The grid's
    ''' column HeaderText values double as Excel column letters.
    ''' </summary>
    Public Class FoaieExcelImportExport
        ''' <summary>
        ''' Its Grid supplies Rows, Columns and ColumnCount to the writers; cell Tags and column
        ''' Tags on that grid drive styles, merges and widths.
        ''' </summary>
        Public TabPageGrid As DataGridViewTabPage
        ''' <summary>
        ''' Requested name only; the sheet may end up with forbidden characters replaced, a
        ''' shortened base and a "(n)" counter.
        ''' </summary>
        Public NumeFoaie As String
        Public Sub New(ByVal paginaGrid As DataGridViewTabPage, ByVal denumireFoaie As String)
            TabPageGrid = paginaGrid
            NumeFoaie = denumireFoaie
        End Sub
    End Class

    ''' <summary>
    ''' Exporter for estimate grids whose cells carry a StiluriExport_DevizeExcel value in their
    ''' Tag; that value picks the cell's style and decides whether a numeric value is written as a
    ''' number.
    ''' </summary>
    Public Class export_DevizeExcel
        ''' <summary>
        ''' Every member from ArticolNC_Needit_String up to the one before MaxPlusUnu is parsed by
        ''' AdaugaStilExport_DevizeExcel as Resource_Editability_DataKind, so a member added inside
        ''' that range needs three underscore-separated parts, or Split(...)(2) throws. Neformatat
        ''' and AntetTabel are styled one by one instead.
        ''' </summary>
        Public Enum StiluriExport_DevizeExcel
            ''' <summary>
            ''' Value 0, the style every untagged cell receives in the writer.
            ''' </summary>
            Neformatat
            AntetTabel
            ArticolNC_Needit_String
            ArticolNC_Editab_String
            ArticolNC_Needit_Number
            ArticolNC_Editab_Number
            Material_Needit_String
            Material_Editab_String
            Material_Needit_Number
            Material_Editab_Number
            Manopera_Needit_String
            Manopera_Editab_String
            Manopera_Needit_Number
            Manopera_Editab_Number
            Utilaj_Needit_String
            Utilaj_Editab_String
            Utilaj_Needit_Number
            Utilaj_Editab_Number
            Transport_Needit_String
            Transport_Editab_String
            Transport_Needit_Number
            Transport_Editab_Number
            Liste_Needit_String
            Liste_Editab_String
            Liste_Needit_Number
            Liste_Editab_Number
            Total_Needit_String
            Total_Editab_String
            Total_Needit_Number
            Total_Editab_Number
            Sporuri_Needit_String
            Sporuri_Editab_String
            Sporuri_Needit_Number
            Sporuri_Editab_Number
            Recapitulatie_Needit_String
            Recapitulatie_Editab_String
            Recapitulatie_Needit_Number
            Recapitulatie_Editab_Number
            TVA_Needit_String
            TVA_Editab_String
            TVA_Needit_Number
            TVA_Editab_Number
            ''' <summary>
            ''' Sentinel 42, one past the last styled member; the style loop stops at MaxPlusUnu - 1
            ''' and never creates a style for it.
            ''' </summary>
            MaxPlusUnu
        End Enum

        ''' <summary>
        ''' Public entry. The style pass must come first because SalveazaFisierExcel assigns styles
        ''' by name from workBookLoco.Styles and does not create any.
        ''' </summary>
        Public Shared Sub SalveazaFisierExport_DevizeExcel(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport))
            ' Whatever the returned workbook already holds is reused by the steps below: sheets
            ' are overwritten in place and existing styles are updated, not removed.
            Dim workBookLoco As SpreadsheetGear.IWorkbook = clsExportExcelBase.getInstance(caleFisier).workBook
            ' formatare stiluri
            genereazaStiluriExport_DevizeExcel(workBookLoco)
            ' The same workbook object flows on to the writer, which also saves it to caleFisier.
            SalveazaFisierExcel(caleFisier, FoiExcel, workBookLoco)
        End Sub
        ''' <summary>
        ''' Creates or refreshes the 42 named styles of this layout: Neformatat and AntetTabel here,
        ''' then 40 built from member names in the loop.
        ''' </summary>
        Private Shared Sub genereazaStiluriExport_DevizeExcel(ByRef workBookLoco As SpreadsheetGear.IWorkbook)
            For idx As Integer = workBookLoco.Styles.Count - 1 To 0 Step -1
            Next
            ' neformatat
            With StiluriExport_DevizeExcel.Neformatat
                ' The check relies on Styles(name) being Nothing for an unknown name, so a style
                ' is added only once and a style already in the workbook just has its properties
                ' overwritten below.
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    ' Untagged cells get black text on a silver fill; no font name, size or
                    ' borders are set for this style.
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Silver.ToArgb)
                End With
            End With
            ' Header style in Courier New 14 with slant dash-dot lines on all four edges, left
            ' aligned on white.
            With StiluriExport_DevizeExcel.AntetTabel
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.SlantDashDot
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.SlantDashDot
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.SlantDashDot
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.SlantDashDot
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 14
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Left
                End With
            End With

            ' Runs from 2 to 41, ArticolNC_Needit_String to TVA_Editab_Number, handing the Integer
            ' to the enum parameter by implicit conversion; 10 resource kinds times 4 editability
            ' and data-kind combinations give the 40 styles.
            For index As Integer = CInt(StiluriExport_DevizeExcel.ArticolNC_Needit_String) To StiluriExport_DevizeExcel.MaxPlusUnu - 1
                AdaugaStilExport_DevizeExcel(workBookLoco, index)
            Next
        End Sub
        ''' <summary>
        ''' Builds one cell style purely from the member's name. Example: Material_Editab_Number
        ''' gives Courier New, thin continuous borders, the CuloriTipResursa.Material font colour at
        ''' 8 pt, a white fill, right alignment and the #,#0.00 number format.
        ''' </summary>
        Private Shared Sub AdaugaStilExport_DevizeExcel(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal stil As StiluriExport_DevizeExcel)
            ' stilurile pentru formatarea celulelor
            Dim tipResursa As String = stil.ToString.Split("_"c)(0)
            ' Under Option Compare Text this comparison ignores case; any middle part other than
            ' Editab, such as Needit, counts as not editable and later gets the silver fill.
            Dim esteEditabil As Boolean = stil.ToString.Split("_"c)(1) = "Editab"
            ' The third part is only ever String or Number for the members in the loop; any other
            ' value would skip the alignment step.
            Dim tipDate As String = stil.ToString.Split("_"c)(2)
            ' adaug stilul denumit 
            ' cu toate setarile default(albe)
            If workBookLoco.Styles(stil.ToString) Is Nothing Then workBookLoco.Styles.Add(stil.ToString)
            With workBookLoco.Styles(stil.ToString)
                .Font.Name = "Courier New"
                .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
            End With
            ' The first name part picks font colour and size: the six resource kinds take colours
            ' from CuloriTipResursa, ArticolNC at 10 pt and the rest at 8 pt, while Total is black
            ' 12 pt and Sporuri, Recapitulatie and TVA are black 10 pt. A part that matches no
            ' case leaves colour and size as they were.
            Select Case tipResursa
                Case "ArticolNC"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(CuloriTipResursa.Articol.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 10
                Case "Material"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(CuloriTipResursa.Material.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 8
                Case "Manopera"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(CuloriTipResursa.Manopera.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 8
                Case "Utilaj"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(CuloriTipResursa.Utilaj.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 8
                Case "Transport"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(CuloriTipResursa.Transport.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 8
                Case "Liste"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(CuloriTipResursa.Liste.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 8
                Case "Total"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 12
                Case "Sporuri"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 10
                Case "Recapitulatie"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 10
                Case "TVA"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 10
            End Select

            If esteEditabil Then
                ' Editable styles are white and the rest silver, so editable and read-only cells
                ' can be told apart in the sheet.
                workBookLoco.Styles(stil.ToString).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
            Else
                workBookLoco.Styles(stil.ToString).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Silver.ToArgb)
            End If
            ' String styles only change alignment; Number styles also get #,#0.00, which shows
            ' 1234.5 as 1,234.50, with thousands grouping and always two decimals.
            Select Case tipDate
                Case "String"
                    workBookLoco.Styles(stil.ToString).HorizontalAlignment = SpreadsheetGear.HAlign.Left
                Case "Number"
                    workBookLoco.Styles(stil.ToString).HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    workBookLoco.Styles(stil.ToString).NumberFormat = "#,#0.00"
            End Select
        End Sub

        ''' <summary>
        ''' Writes each FoaieExcelImportExport to the sheet at the same position, the first item to
        ''' the first sheet, and saves once at the end. Grid row n goes to Excel row n, and each
        ''' column to the Excel column named by its HeaderText, so headers must be valid column
        ''' letters such as A or AB.
        ''' </summary>
        Private Shared Sub SalveazaFisierExcel(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByRef workBookLoco As SpreadsheetGear.IWorkbook)
            Dim _workSheet As SpreadsheetGear.IWorksheet, celule As SpreadsheetGear.IRange, iRange As SpreadsheetGear.IRange
            ' pentru fiecare foaie de predat
            For index As Integer = 0 To FoiExcel.Count - 1
                ' A sheet already present at this position is reused; one is added only when the
                ' count falls short, so Item(index) below exists. Sheets beyond the length of the
                ' list are left as they are.
                If workBookLoco.Worksheets.Count < index + 1 Then workBookLoco.Worksheets.Add()
                ' Sheets are addressed by zero-based position, matching the index of the list item
                ' being written.
                _workSheet = workBookLoco.Worksheets.Item(index)
                celule = _workSheet.Cells
                With FoiExcel.Item(index)
                    ' redenumesc foaia
                    Dim indicele_Foaie As Integer = 0, esteNumeRedenumit As Boolean = False
                    ' Tries the plain name first and retries with the next counter each time the
                    ' Name assignment throws: Deviz, then Deviz(1), Deviz(2) and so on. Any
                    ' exception counts as a rejected name.
                    While Not esteNumeRedenumit
                        Try
                            _workSheet.Name = numeFoaieExcel(.NumeFoaie, indicele_Foaie)
                            esteNumeRedenumit = True
                        Catch ex As Exception
                            ' Only a failed assignment advances the counter, so the first name
                            ' that is accepted is kept.
                            indicele_Foaie += 1
                        End Try
                    End While
                    ' pentru toate liniile din datagrid
                    Dim liniaindex As Integer = 0

                    ' Rows is walked in order, hidden rows included; the position in this loop,
                    ' not the row's Index, decides the Excel row.
                    For Each Rand As DataGridViewRow In .TabPageGrid.Grid.Rows
                        ' Incremented before use, so the first grid row lands on Excel row 1 and
                        ' the sheet has no separate header line.
                        liniaindex += 1
                        ' adaug un rand nou 
                        ' scriu pe coloane primele n celule
                        For Each Coloanaa As DataGridViewColumn In .TabPageGrid.Grid.Columns

                            ' atasare denumiri excel coloane 
                            iRange = celule((Coloanaa.HeaderText) & (liniaindex).ToString)
                            ' Nothing is tested first because every later branch calls
                            ' Value.ToString; an empty Formula clears the cell. A DBNull value is
                            ' not Nothing: it is not numeric and its text is empty, so it reaches
                            ' the last branch and becomes the formula ="".
                            If IsNothing(Rand.Cells(Coloanaa.Index).Value) Then
                                iRange.Formula = ""
                            ElseIf IsNumeric(Rand.Cells(Coloanaa.Index).Value) AndAlso Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) AndAlso CType(Rand.Cells(Coloanaa.Index).Tag, StiluriExport_DevizeExcel).ToString.Contains("Number") Then
                                ' Taken only when the value is numeric and the Tag names a …Number
                                ' style. The value goes through Optim.getDecimalValue and
                                ' utilDB.VirgulaInPunctDec and is assigned without a leading =,
                                ' not wrapped in quotes like text below. A numeric value under a
                                ' …String style or with no Tag takes the text path, so 12 becomes
                                ' ="12".
                                iRange.Formula = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Rand.Cells(Coloanaa.Index).Value))
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.StartsWith("=") Then
                                ' A value that already starts with = is passed through as a
                                ' formula, so a grid can carry a live formula such as =SUM(C2:C9)
                                ' into the sheet.
                                iRange.Formula = Rand.Cells(Coloanaa.Index).Value.ToString
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Length > 250 Then
                                ' Text longer than 250 characters once its double quotes are
                                ' dropped keeps only its first 249, staying below Excel's
                                ' 255-character limit for a text constant inside a formula; text
                                ' of exactly 250 characters is kept whole by the branch below.
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Substring(0, 249) & ControlChars.Quote
                            Else
                                ' Plain text is wrapped as ="…" so Excel keeps it as the text
                                ' result of a formula and does not reinterpret it: 007 stays 007
                                ' and 1/2 stays text instead of becoming a number or date. Double
                                ' quotes are removed because one inside the literal would end it
                                ' early, so He said "da" is written as He said da.
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "") & ControlChars.Quote
                            End If
                            ' stiluri celula
                            If Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) Then
                                ' The Tag must hold a StiluriExport_DevizeExcel value or something
                                ' CType converts to one; its member name is the name under which
                                ' genereazaStiluriExport_DevizeExcel created the style.
                                iRange.Style = workBookLoco.Styles(CType(Rand.Cells(Coloanaa.Index).Tag, StiluriExport_DevizeExcel).ToString)
                            Else
                                ' Untagged cells are set to Neformatat, so every written cell ends
                                ' up with one of this layout's styles.
                                iRange.Style = workBookLoco.Styles(StiluriExport_DevizeExcel.Neformatat.ToString)
                            End If
                        Next
                    Next
                    For Each Coloana As DataGridViewColumn In .TabPageGrid.Grid.Columns
                        ' Setting ColumnWidth on the row-1 cell sizes the whole column. Widths are
                        ' read from the grid column's Tag through Optim.getIntegerValue after all
                        ' rows are written, once per column.
                        celule(Coloana.HeaderText & "1").ColumnWidth = Optim.getIntegerValue(Coloana.Tag, 5)
                    Next
                    'lasa freeze panes
                    _workSheet.WindowInfo.ScrollColumn = 0
                    _workSheet.WindowInfo.SplitColumns = 0
                    _workSheet.WindowInfo.ScrollRow = 0
                    _workSheet.WindowInfo.SplitRows = 0
                    ' Scroll position and split counts are reset to zero just before FreezePanes
                    ' is switched on; no other writer shown here touches the window settings.
                    _workSheet.WindowInfo.FreezePanes = True

                End With
            Next
            'Si salveaza fisierul
            workBookLoco.SaveAs(caleFisier, SpreadsheetGear.FileFormat.Excel8)

        End Sub

    End Class
    ''' <summary>
    ''' Exporter for a report tagged with StiluriExport_DPRTP values on the levels Colectie,
    ''' Investitie, Obiect, Deviz and Decont; title, blank and wrapped header cells are also merged
    ''' across columns while writing.
    ''' </summary>
    Public Class export_DPRTP

        ''' <summary>
        ''' Members below MinMinusUnu are standalone styles built one by one; members between
        ''' MinMinusUnu and MaxPlusUnu are parsed as Level_DataKind by AdaugaStilExport_DPRTP, so a
        ''' new member there needs at least one underscore or Split(...)(1) throws.
        ''' </summary>
        Public Enum StiluriExport_DPRTP
            Neformatat
            TitluTabel
            AntetTabel
            LinieGoala
            AntetTabelWrap
            ''' <summary>
            ''' Set to 9, which leaves values 5 to 8 free for further standalone styles without
            ''' moving the data block that starts at 10.
            ''' </summary>
            MinMinusUnu = 9
            Colectie_String
            Colectie_Number
            Colectie_Data
            Investitie_String
            Investitie_Number
            Investitie_Data
            Obiect_String
            Obiect_Number
            Obiect_Data
            Deviz_String
            Deviz_Number
            Deviz_Data
            Decont_String
            Decont_Number
            Decont_Data
            MaxPlusUnu
        End Enum

        ''' <summary>
        ''' Public entry; NumarZecimalePT reaches only the number format of the …Number styles,
        ''' through SetariFormatare.getFormatNumere.
        ''' </summary>
        Public Shared Sub SalveazaFisierExport_DPRTP(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByVal NumarZecimalePT As Long)
            Dim workBookLoco As SpreadsheetGear.IWorkbook = clsExportExcelBase.getInstance(caleFisier).workBook
            ' formatare stiluri
            genereazaStiluriExport_DPRTP(workBookLoco, NumarZecimalePT)
            ' Runs after the style pass, which the writer's lookups by name depend on.
            SalveazaFisierExcel(caleFisier, FoiExcel, workBookLoco)
        End Sub
        ''' <summary>
        ''' Builds five standalone styles (Neformatat, TitluTabel, AntetTabel, AntetTabelWrap,
        ''' LinieGoala) and then 15 data styles, members 10 to 24: five levels times String, Number
        ''' and Data.
        ''' </summary>
        Private Shared Sub genereazaStiluriExport_DPRTP(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal NumarZecimalePT As Long)
            For idx As Integer = workBookLoco.Styles.Count - 1 To 0 Step -1
            Next
            ' neformatat
            With StiluriExport_DPRTP.Neformatat
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    ' In this layout untagged cells are black on white.
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                End With
            End With
            ' titlu tabel(DEVIZ)
            With StiluriExport_DPRTP.TitluTabel
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.None
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 16
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    ' Centring matters because the writer merges a TitluTabel cell across the
                    ' grid's width, so the 16 pt title sits in the middle of the merged block.
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                End With
            End With
            ' antet tabel
            With StiluriExport_DPRTP.AntetTabel
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 8
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                End With
            End With
            ' antet tabel wrap
            With StiluriExport_DPRTP.AntetTabelWrap
                ' Same settings as AntetTabel; the two differ only in how the writer treats them,
                ' since it merges an AntetTabelWrap cell with its right neighbour.
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 8
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                End With
            End With
            ' linie goala
            With StiluriExport_DPRTP.LinieGoala
                ' No borders, so a blank line merged across the table shows as an empty gap.
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.None
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 8
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                End With
            End With
            ' Starts at MinMinusUnu + 1 = 10 and ends at MaxPlusUnu - 1 = 24, so the standalone
            ' members are never sent to AdaugaStilExport_DPRTP.
            For index As Integer = CInt(StiluriExport_DPRTP.MinMinusUnu + 1) To StiluriExport_DPRTP.MaxPlusUnu - 1
                AdaugaStilExport_DPRTP(workBookLoco, index, NumarZecimalePT)
            Next

        End Sub
        ''' <summary>
        ''' Example: Obiect_Number gives Courier New 9 pt in red with thin continuous borders, right
        ''' alignment and the format from getFormatNumere(NumarZecimalePT); Obiect_Data is the same
        ''' but gets no number format. The fill colour is not set here.
        ''' </summary>
        Private Shared Sub AdaugaStilExport_DPRTP(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal stil As StiluriExport_DPRTP, ByVal NumarZecimalePT As Long)
            ' stilurile pentru formatarea celulelor
            Dim tipResursa As String = stil.ToString.Split("_"c)(0)
            Dim tipData As String = stil.ToString.Split("_"c)(1)
            ' adaug stilul denumit 
            ' cu toate setarile default(albe)
            If workBookLoco.Styles(stil.ToString) Is Nothing Then workBookLoco.Styles.Add(stil.ToString)
            With workBookLoco.Styles(stil.ToString)
                .Font.Name = "Courier New"
                .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
            End With
            ' The level part alone decides the font colour, each level with its own; every level
            ' uses 9 pt.
            Select Case tipResursa
                Case "Colectie"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 9
                Case "Investitie"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Blue.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 9
                Case "Obiect"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Red.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 9
                Case "Deviz"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.DarkGoldenrod.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 9
                Case "Decont"
                    workBookLoco.Styles(stil.ToString).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Green.ToArgb)
                    workBookLoco.Styles(stil.ToString).Font.Size = 9
            End Select
            Select Case tipData
                Case "String"
                    workBookLoco.Styles(stil.ToString).HorizontalAlignment = SpreadsheetGear.HAlign.Left
                Case "Number"
                    workBookLoco.Styles(stil.ToString).HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    ' The decimals come from the caller's NumarZecimalePT, so every Number style
                    ' in one export shares the same precision.
                    workBookLoco.Styles(stil.ToString).NumberFormat = SetariFormatare.getFormatNumere(NumarZecimalePT)
                Case "Data"
                    ' Data styles are only right-aligned: a date value is not numeric, so the
                    ' writer exports it as quoted text built from Value.ToString and no date
                    ' format applies.
                    workBookLoco.Styles(stil.ToString).HorizontalAlignment = SpreadsheetGear.HAlign.Right
            End Select
        End Sub

        ''' <summary>
        ''' Same sheet, naming and value rules as the estimate writer, plus merges chosen by the
        ''' Tag; this writer does not change pane or window settings.
        ''' </summary>
        Private Shared Sub SalveazaFisierExcel(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByRef workBookLoco As SpreadsheetGear.IWorkbook)
            Dim _workSheet As SpreadsheetGear.IWorksheet, celule As SpreadsheetGear.IRange, iRange As SpreadsheetGear.IRange
            ' pentru fiecare foaie de predat
            For index As Integer = 0 To FoiExcel.Count - 1
                ' A missing sheet at this position is added, so the list may hold more items than
                ' the workbook has sheets.
                If workBookLoco.Worksheets.Count < index + 1 Then workBookLoco.Worksheets.Add()
                _workSheet = workBookLoco.Worksheets.Item(index)
                celule = _workSheet.Cells
                With FoiExcel.Item(index)
                    ' redenumesc foaia
                    Dim indicele_Foaie As Integer = 0, esteNumeRedenumit As Boolean = False
                    While Not esteNumeRedenumit
                        Try
                            ' Retries with "(1)", "(2)" and so on for as long as the assignment
                            ' throws.
                            _workSheet.Name = numeFoaieExcel(.NumeFoaie, indicele_Foaie)
                            esteNumeRedenumit = True
                        Catch ex As Exception
                            indicele_Foaie += 1
                        End Try
                    End While
                    Dim liniaindex As Integer = 0

                    ' One Excel row per grid row, numbered from 1 by the counter below.
                    For Each Rand As DataGridViewRow In .TabPageGrid.Grid.Rows
                        liniaindex += 1
                        ' adaug un rand nou 
                        ' scriu pe coloane primele n celule
                        For Each Coloanaa As DataGridViewColumn In .TabPageGrid.Grid.Columns

                            ' atasare denumiri excel coloane 
                            iRange = celule((Coloanaa.HeaderText) & (liniaindex).ToString)
                            If IsNothing(Rand.Cells(Coloanaa.Index).Value) Then
                                iRange.Formula = ""
                            ElseIf IsNumeric(Rand.Cells(Coloanaa.Index).Value) AndAlso Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) AndAlso CType(Rand.Cells(Coloanaa.Index).Tag, StiluriExport_DPRTP).ToString.Contains("Number") Then
                                ' Only the …Number members pass the Contains test, so numeric
                                ' values in Data or String cells are exported as text.
                                iRange.Formula = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Rand.Cells(Coloanaa.Index).Value))
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.StartsWith("=") Then
                                ' Values starting with = are kept as formulas, with no quoting or
                                ' truncation.
                                iRange.Formula = Rand.Cells(Coloanaa.Index).Value.ToString
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Length > 250 Then
                                ' Cut to 249 characters with quotes removed, so the string literal
                                ' stays within Excel's formula text limit.
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Substring(0, 249) & ControlChars.Quote
                            Else
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "") & ControlChars.Quote
                            End If
                            ' stiluri celula
                            If Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) Then
                                ' merge cells daca sunt necesare
                                Select Case CType(Rand.Cells(Coloanaa.Index).Tag, StiluriExport_DPRTP)
                                    ' Title and blank lines are merged from this cell across as
                                    ' many columns as the grid has: with 8 grid columns and the
                                    ' cell in column A, A:H becomes one cell. To cover exactly the
                                    ' table width, the tagged cell must be in the first column.
                                    Case StiluriExport_DPRTP.TitluTabel, StiluriExport_DPRTP.LinieGoala
                                        iRange.MergeCells = True
                                        ' Indexing the merge area with rows 0 to 0 and columns 0
                                        ' to ColumnCount - 1, relative to this cell, gives the
                                        ' block to merge; iRange now points at that block, so the
                                        ' style assigned below covers all of it.
                                        iRange = iRange.MergeArea(0, 0, _
                                            0, _
                                            (.TabPageGrid.Grid.ColumnCount - 1))
                                        iRange.Merge()
                                    ' A wrapped header spans two columns, offsets 0 and 1, e.g.
                                    ' C2:D2.
                                    Case StiluriExport_DPRTP.AntetTabelWrap
                                        iRange.MergeCells = True
                                        ' iRange becomes the two-cell block before Merge, so the
                                        ' header style below lands on both cells.
                                        iRange = iRange.MergeArea(0, 0, 0, 1)
                                        iRange.Merge()
                                End Select
                                ' aplica stil celula
                                iRange.Style = workBookLoco.Styles(CType(CType(Rand.Cells(Coloanaa.Index).Tag, StiluriExport_DPRTP).ToString, String))
                            Else
                                ' Untagged cells get the white Neformatat style, so every written
                                ' cell has a style from this layout.
                                iRange.Style = workBookLoco.Styles(StiluriExport_DPRTP.Neformatat.ToString)

                            End If
                        Next
                    Next

                    For Each Coloana As DataGridViewColumn In .TabPageGrid.Grid.Columns
                        ' Widths are set once all rows are written, from each grid column's Tag.
                        celule(Coloana.HeaderText & "1").ColumnWidth = Optim.getIntegerValue(Coloana.Tag, 5)
                    Next

                End With
            Next
            'Si salveaza fisierul
            workBookLoco.SaveAs(caleFisier, SpreadsheetGear.FileFormat.Excel8)

        End Sub


    End Class
    ''' <summary>
    ''' Exporter whose cell Tags are StilCelula objects combining a formatting kind, a border
    ''' variant and a merge size; every combination of formatting kind and border variant has its
    ''' own named workbook style.
    ''' </summary>
    Public Class export_CSP
        ''' <summary>
        ''' Two numbered blocks: TitluTabel, AntetTabel and LinieGoala (2 to 4) sit between the
        ''' _AlteLinii markers as header-type styles, and the members from 111 to 134, between
        ''' MinimMinusUnu_Date and MaxPlusUnu_Date, are parsed as Level_DataKind. A new member must
        ''' sit inside one of these blocks to get styles, and data members need the underscore.
        ''' </summary>
        Public Enum StiluriFormatare_CSP
            Neformatat
            MinimMinusUnu_AlteLinii
            TitluTabel
            AntetTabel
            LinieGoala
            MinimPlusUnu_AlteLinii
            ''' <summary>
            ''' Set to 110, so data members start at 111 and never clash with the header-type block
            ''' however far that one grows below it.
            ''' </summary>
            MinimMinusUnu_Date = 110
            Colectie_String
            Colectie_Number
            Investitie_String
            Investitie_Number
            Obiect_String
            Obiect_Number
            Deviz_String
            Deviz_Number
            ArticolDeviz_String
            ArticolDeviz_Number
            NCSDeviz_String
            NCSDeviz_Number
            ArticolNCSDeviz_String
            ArticolNCSDeviz_Number
            ListaEchipamente_String
            ListaEchipamente_Number
            ArticolListaEchipamente_String
            ArticolListaEchipamente_Number
            NCSListaEchipamente_String
            NCSListaEchipamente_Number
            ArticolNCSListaEchipamente_String
            ArticolNCSListaEchipamente_Number
            Totaluri_String
            Totaluri_Number
            MaxPlusUnu_Date
        End Enum
        ''' <summary>
        ''' Border variants named Left_Right_Up_Bottom, each edge written as Simpla, Groasa or
        ''' __Fara; SeteazaBorduriStil reads them by substring. Styles are generated for values 7 to
        ''' 25, 19 variants, while Fara (0) is only paired with Neformatat.
        ''' </summary>
        Public Enum StiluriBorduri_CSP
            Fara
            ''' <summary>
            ''' Set to 6, so the variants start at 7; the generators loop from MinimMinusUnu + 1 to
            ''' MaximPlusUnu - 1.
            ''' </summary>
            MinimMinusUnu = 6
            __FaraLeft___FaraRight___FaraUp___FaraBottom
            __FaraLeft___FaraRight___FaraUp_GroasaBottom
            __FaraLeft___FaraRight_GroasaUp___FaraBottom
            SimplaLeft_SimplaRight_SimplaUp_SimplaBottom
            SimplaLeft_SimplaRight_SimplaUp_GroasaBottom
            SimplaLeft_SimplaRight_GroasaUp_SimplaBottom
            SimplaLeft_SimplaRight_GroasaUp_GroasaBottom
            SimplaLeft_GroasaRight_SimplaUp_SimplaBottom
            SimplaLeft_GroasaRight_SimplaUp_GroasaBottom
            SimplaLeft_GroasaRight_GroasaUp_SimplaBottom
            SimplaLeft_GroasaRight_GroasaUp_GroasaBottom
            GroasaLeft_SimplaRight_SimplaUp_SimplaBottom
            GroasaLeft_SimplaRight_SimplaUp_GroasaBottom
            GroasaLeft_SimplaRight_GroasaUp_SimplaBottom
            GroasaLeft_SimplaRight_GroasaUp_GroasaBottom
            GroasaLeft_GroasaRight_SimplaUp_SimplaBottom
            GroasaLeft_GroasaRight_SimplaUp_GroasaBottom
            GroasaLeft_GroasaRight_GroasaUp_SimplaBottom
            GroasaLeft_GroasaRight_GroasaUp_GroasaBottom
            MaximPlusUnu
        End Enum
        ''' <summary>
        ''' A cell's style choice as stored in a grid cell's Tag. The field initialisers are
        ''' overwritten by the only constructor, which takes all three parts. This type belongs to
        ''' export_CSP; the StilCelula of the other exporters is a different type and cannot be used
        ''' in its place.
        ''' </summary>
        Public Class StilCelula
            Public _stilFormatare As StiluriFormatare_CSP = StiluriFormatare_CSP.Neformatat
            Public _stilBordura As StiluriBorduri_CSP = StiluriBorduri_CSP.SimplaLeft_SimplaRight_SimplaUp_SimplaBottom
            Public _stilExtins As New ExtinsCelule_CSP
            ''' <summary>
            ''' Integer loop counters are accepted for the two enum parameters by implicit
            ''' conversion, which is how the generators build every combination.
            ''' </summary>
            Public Sub New(ByVal stilFormatare As StiluriFormatare_CSP, _
                           ByVal stilBordura As StiluriBorduri_CSP, _
                           ByVal stilExtins As ExtinsCelule_CSP)
                _stilFormatare = stilFormatare
                _stilBordura = stilBordura
                _stilExtins = stilExtins
            End Sub

            ''' <summary>
            ''' Name of the workbook style for this combination, formatting and border joined by a
            ''' double underscore, e.g. Deviz_Number__SimplaLeft_SimplaRight_SimplaUp_GroasaBottom
            ''' or Deviz_String____FaraLeft___FaraRight___FaraUp___FaraBottom. Generation and lookup
            ''' both use this property, so the names match.
            ''' </summary>
            Public ReadOnly Property denumireExcel() As String
                Get
                    Return _stilFormatare.ToString & "__" & _stilBordura.ToString
                End Get
            End Property


        End Class
        ''' <summary>
        ''' Merge extent in cells counting the cell itself: ExtinsJos rows down and ExtinsDreapta
        ''' columns right, so 1 by 1 means no merge and 2 and 3 at B4 cover B4:D5.
        ''' </summary>
        Public Class ExtinsCelule_CSP
            Public ExtinsJos As Integer = 1
            Public ExtinsDreapta As Integer = 1
            ''' <summary>
            ''' The parameterless form gives 1 by 1, which the writer treats as no merge.
            ''' </summary>
            Public Sub New()
                ExtinsJos = 1
                ExtinsDreapta = 1
            End Sub
            Public Sub New(ByVal valoareJos As Integer, _
                           ByVal valoareDreapta As Integer)
                ExtinsJos = valoareJos
                ExtinsDreapta = valoareDreapta
            End Sub
        End Class
        ''' <summary>
        ''' Public entry; NumarZecimalePT sets the decimals of every …Number style.
        ''' </summary>
        Public Shared Sub SalveazaFisierExport_CSP(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByVal NumarZecimalePT As Long)
            Dim workBookLoco As SpreadsheetGear.IWorkbook = clsExportExcelBase.getInstance(caleFisier).workBook
            ' formatare stiluri
            genereazaStiluriExport_CSP(workBookLoco, NumarZecimalePT)
            SalveazaFisierExcel(caleFisier, FoiExcel, workBookLoco)
        End Sub
        ''' <summary>
        ''' Creates one Neformatat style with the Fara border and, for each of the 19 border
        ''' variants, the 3 header-type styles and the 24 data styles: 1 + 57 + 456 = 514 named
        ''' styles.
        ''' </summary>
        Private Shared Sub genereazaStiluriExport_CSP(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal NumarZecimalePT As Long)
            For idx As Integer = workBookLoco.Styles.Count - 1 To 0 Step -1
            Next
            ' neformatat
            With New StilCelula(StiluriFormatare_CSP.Neformatat, StiluriBorduri_CSP.Fara, New ExtinsCelule_CSP)
                ' Its name is Neformatat__Fara; the writer never assigns it, because the style
                ' step is skipped for Neformatat cells.
                If workBookLoco.Styles(.denumireExcel) Is Nothing Then workBookLoco.Styles.Add(.denumireExcel.ToString)
                With workBookLoco.Styles(.denumireExcel.ToString)
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Silver.ToArgb)
                End With
            End With
            ' stiluri Borduri
            For idxBordura As Integer = StiluriBorduri_CSP.MinimMinusUnu + 1 To StiluriBorduri_CSP.MaximPlusUnu - 1
                ' Values 2 to 4, TitluTabel, AntetTabel and LinieGoala, each combined with every
                ' border variant of the outer loop.
                For idxFormatare As Integer = StiluriFormatare_CSP.MinimMinusUnu_AlteLinii + 1 To StiluriFormatare_CSP.MinimPlusUnu_AlteLinii - 1
                    With New StilCelula(idxFormatare, idxBordura, New ExtinsCelule_CSP)
                        ' stiluri denumite
                        If workBookLoco.Styles(.denumireExcel) Is Nothing Then workBookLoco.Styles.Add(.denumireExcel.ToString)
                        workBookLoco.Styles(.denumireExcel).Font.Name = "Arial"
                        workBookLoco.Styles(.denumireExcel).Font.Bold = True
                        workBookLoco.Styles(.denumireExcel).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                        If idxFormatare = StiluriFormatare_CSP.TitluTabel Then
                            workBookLoco.Styles(.denumireExcel).Font.Size = 16
                        Else
                            workBookLoco.Styles(.denumireExcel).Font.Size = 8
                        End If
                        workBookLoco.Styles(.denumireExcel).HorizontalAlignment = SpreadsheetGear.HAlign.Center
                        workBookLoco.Styles(.denumireExcel).VerticalAlignment = SpreadsheetGear.VAlign.Center
                        workBookLoco.Styles(.denumireExcel).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                        ' Borders come from the variant, which is why each header kind exists once
                        ' per border variant.
                        SeteazaBorduriStil(workBookLoco.Styles(.denumireExcel), idxBordura)
                    End With
                Next
            Next

            ' Data styles: 24 formatting members (111 to 134) times 19 border variants, each built
            ' by AdaugaStilExport_CSP.
            For idxBordura As Integer = StiluriBorduri_CSP.MinimMinusUnu + 1 To StiluriBorduri_CSP.MaximPlusUnu - 1
                For idxFormatare As Integer = StiluriFormatare_CSP.MinimMinusUnu_Date + 1 To StiluriFormatare_CSP.MaxPlusUnu_Date - 1
                    AdaugaStilExport_CSP(workBookLoco, New StilCelula(idxFormatare, idxBordura, New ExtinsCelule_CSP), NumarZecimalePT)
                Next
            Next

        End Sub

        ''' <summary>
        ''' Builds one data style from its StilCelula: borders first, then fill, boldness and size
        ''' from the level part of the name, then alignment and number format from the data-kind
        ''' part. Example: NCSDeviz_Number with SimplaLeft_SimplaRight_SimplaUp_GroasaBottom gives
        ''' Arial 8 pt bold, thin borders with a thick bottom, right-aligned, vertically centred and
        ''' formatted by getFormatNumere(NumarZecimalePT).
        ''' </summary>
        Private Shared Sub AdaugaStilExport_CSP(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal stil As StilCelula, ByVal NumarZecimalePT As Long)
            ' stilurile pentru formatarea celulelor
            Dim tipResursa = stil._stilFormatare.ToString.Split("_"c)(0)
            Dim tipData = stil._stilFormatare.ToString.Split("_"c)(1)
            ' Generation and the writer's lookup both go through denumireExcel, so the name
            ' created here is the one the writer asks for.
            Dim denumireStil = stil.denumireExcel
            ' adaug stilul denumit 
            ' cu toate setarile default(albe)
            If workBookLoco.Styles(denumireStil) Is Nothing Then workBookLoco.Styles.Add(denumireStil)
            workBookLoco.Styles(denumireStil).Font.Name = "Arial"
            ' The variant decides each edge; the font and fill settings that follow touch other
            ' properties.
            SeteazaBorduriStil(workBookLoco.Styles(denumireStil), stil._stilBordura)
            workBookLoco.Styles(denumireStil).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
            Select Case tipResursa
                ' Cases compare with the level part of an existing member name, so renaming a
                ' member keeps the case in step, and Option Compare Text makes the match ignore
                ' case. Each level gets its own fill; Colectie, Investitie, Obiect, NCSDeviz and
                ' NCSListaEchipamente are bold, and Totaluri is bold at 12 pt.
                Case StiluriFormatare_CSP.Colectie_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_CSP.Investitie_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(197, 217, 241)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_CSP.Obiect_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(254, 198, 206)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_CSP.Deviz_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(255, 229, 147)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_CSP.ArticolDeviz_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(242, 242, 242)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_CSP.NCSDeviz_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(192, 227, 153)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_CSP.ArticolNCSDeviz_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(217, 217, 217)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_CSP.ListaEchipamente_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(255, 229, 147)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_CSP.ArticolListaEchipamente_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(242, 242, 242)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_CSP.NCSListaEchipamente_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(192, 227, 153)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_CSP.ArticolNCSListaEchipamente_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(217, 217, 217)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_CSP.Totaluri_Number.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)

                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 12
            End Select
            ' String data is aligned top-left, so text the writer wraps starts at the top of the
            ' cell; Number data is right-aligned, vertically centred and formatted by
            ' getFormatNumere.
            Select Case tipData
                Case StiluriFormatare_CSP.Totaluri_String.ToString.Split("_"c)(1)
                    workBookLoco.Styles(denumireStil).VerticalAlignment = SpreadsheetGear.VAlign.Top
                    workBookLoco.Styles(denumireStil).HorizontalAlignment = SpreadsheetGear.HAlign.Left
                Case StiluriFormatare_CSP.Totaluri_Number.ToString.Split("_"c)(1)
                    workBookLoco.Styles(denumireStil).VerticalAlignment = SpreadsheetGear.VAlign.Center
                    workBookLoco.Styles(denumireStil).HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    workBookLoco.Styles(denumireStil).NumberFormat = SetariFormatare.getFormatNumere(NumarZecimalePT)

            End Select
        End Sub
        ''' <summary>
        ''' Applies a border variant to a style by testing its name for tokens, one If chain per
        ''' edge: a __Fara token gives LineStyle None, a Simpla token a continuous line and a Groasa
        ''' token a continuous line with Thick weight. Fara itself contains no token, so no edge is
        ''' touched. Example: SimplaLeft_GroasaRight_SimplaUp_GroasaBottom gives thin left and top
        ''' lines and thick right and bottom ones.
        ''' </summary>
        Private Shared Sub SeteazaBorduriStil(ByRef Stil As SpreadsheetGear.IStyle, ByVal bordura As StiluriBorduri_CSP)
            ' borduri
            If CType(bordura, StiluriBorduri_CSP).ToString.Contains("__FaraLeft") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.None
            ElseIf CType(bordura, StiluriBorduri_CSP).ToString.Contains("SimplaLeft") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
            ElseIf CType(bordura, StiluriBorduri_CSP).ToString.Contains("GroasaLeft") Then
                ' Groasa keeps the continuous line and raises its weight to Thick.
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeLeft).Weight = SpreadsheetGear.BorderWeight.Thick
            End If
            If CType(bordura, StiluriBorduri_CSP).ToString.Contains("__FaraLeft") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.None
            ElseIf CType(bordura, StiluriBorduri_CSP).ToString.Contains("SimplaRight") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
            ElseIf CType(bordura, StiluriBorduri_CSP).ToString.Contains("GroasaRight") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeRight).Weight = SpreadsheetGear.BorderWeight.Thick
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
            End If
            ' The top edge follows its own tokens: __FaraUp leaves no line, SimplaUp a thin one,
            ' GroasaUp a thick one.
            If CType(bordura, StiluriBorduri_CSP).ToString.Contains("__FaraUp") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.None
            ElseIf CType(bordura, StiluriBorduri_CSP).ToString.Contains("SimplaUp") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
            ElseIf CType(bordura, StiluriBorduri_CSP).ToString.Contains("GroasaUp") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeTop).Weight = SpreadsheetGear.BorderWeight.Thick
            End If
            ' The bottom edge is tested the same way with the Bottom tokens.
            If CType(bordura, StiluriBorduri_CSP).ToString.Contains("__FaraBottom") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.None
            ElseIf CType(bordura, StiluriBorduri_CSP).ToString.Contains("SimplaBottom") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
            ElseIf CType(bordura, StiluriBorduri_CSP).ToString.Contains("GroasaBottom") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeBottom).Weight = SpreadsheetGear.BorderWeight.Thick
            End If
        End Sub

        ''' <summary>
        ''' Same sheet handling as the other writers, but style, merge and numeric choice all come
        ''' from the StilCelula in each Tag; text is wrapped and each row's height is fitted after
        ''' it is written.
        ''' </summary>
        Private Shared Sub SalveazaFisierExcel(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByRef workBookLoco As SpreadsheetGear.IWorkbook)
            Dim _workSheet As SpreadsheetGear.IWorksheet, celule As SpreadsheetGear.IRange, iRange As SpreadsheetGear.IRange
            ' pentru fiecare foaie de predat
            For index As Integer = 0 To FoiExcel.Count - 1
                ' Only a missing sheet is added; existing sheets at lower positions are
                ' overwritten.
                If workBookLoco.Worksheets.Count < index + 1 Then workBookLoco.Worksheets.Add()
                _workSheet = workBookLoco.Worksheets.Item(index)
                celule = _workSheet.Cells
                With FoiExcel.Item(index)
                    ' redenumesc foaia
                    Dim indicele_Foaie As Integer = 0, esteNumeRedenumit As Boolean = False
                    While Not esteNumeRedenumit
                        Try
                            ' Counter suffixes are added until the assignment stops throwing.
                            _workSheet.Name = numeFoaieExcel(.NumeFoaie, indicele_Foaie)
                            esteNumeRedenumit = True
                        Catch ex As Exception
                            indicele_Foaie += 1
                        End Try
                    End While
                    Dim liniaindex As Integer = 0

                    For Each Rand As DataGridViewRow In .TabPageGrid.Grid.Rows
                        ' Each grid row becomes the next Excel row, starting at 1.
                        liniaindex += 1
                        ' adaug un rand nou 
                        For Each Coloanaa As DataGridViewColumn In .TabPageGrid.Grid.Columns
                            ' atasare denumiri excel coloane 
                            iRange = celule((Coloanaa.HeaderText) & (liniaindex).ToString)
                            Dim stilCurent As StilCelula
                            ' A tagged cell must hold an export_CSP StilCelula; the assignment
                            ' from Object is a late-bound conversion and fails for any other Tag
                            ' type.
                            If Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) Then
                                ' The Tag's object itself is used, so its formatting, border and
                                ' extent drive every step below.
                                stilCurent = Rand.Cells(Coloanaa.Index).Tag
                            Else
                                ' Untagged cells act as Neformatat with no border and no merge:
                                ' the value is written, the style step is skipped and the text
                                ' wraps.
                                stilCurent = New StilCelula(StiluriFormatare_CSP.Neformatat, StiluriBorduri_CSP.Fara, New ExtinsCelule_CSP)
                            End If
                            If IsNothing(Rand.Cells(Coloanaa.Index).Value) Then
                                ' An empty Formula clears anything left in a reused sheet's cell.
                                iRange.Formula = ""
                            ElseIf IsNumeric(Rand.Cells(Coloanaa.Index).Value) AndAlso CType(stilCurent._stilFormatare, StiluriFormatare_CSP).ToString.Contains("Number") Then
                                ' Only formatting members whose name contains Number take the
                                ' numeric path; the border and the merge extent play no part in
                                ' that choice.
                                iRange.Formula = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Rand.Cells(Coloanaa.Index).Value))
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.StartsWith("=") Then
                                iRange.Formula = Rand.Cells(Coloanaa.Index).Value.ToString

                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Length > 250 Then
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Substring(0, 249) & ControlChars.Quote
                            Else
                                ' Quotes are stripped and the text wrapped as a string formula, so
                                ' it is never parsed as a number or date.
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "") & ControlChars.Quote
                            End If
                            ' merge cells daca sunt necesare
                            If stilCurent._stilExtins.ExtinsDreapta <> 1 Or stilCurent._stilExtins.ExtinsJos <> 1 Then
                                ' Merging happens only when the extent differs from 1 by 1.
                                iRange.MergeCells = True
                                ' The block spans ExtinsJos rows and ExtinsDreapta columns from
                                ' this cell, e.g. 1 and 4 at A1 give A1:D1; iRange switches to
                                ' that block so the style covers all of it.
                                iRange = iRange.MergeArea(0, 0, _
                                (stilCurent._stilExtins.ExtinsJos - 1), _
                                (stilCurent._stilExtins.ExtinsDreapta - 1))
                                iRange.Merge()
                            End If

                            ' stiluri celula
                            If stilCurent._stilFormatare <> StiluriFormatare_CSP.Neformatat Then
                                ' Neformatat cells keep whatever style the range already has.
                                ' Every other tag must pair a formatting member from the two
                                ' blocks with a border variant from 7 to 25, since only those
                                ' combinations were generated; a pairing with Fara finds no style
                                ' under its name.
                                iRange.Style = workBookLoco.Styles(stilCurent.denumireExcel)
                            End If

                            ' wordwrap
                            iRange.Style.WrapText = True
                        Next
                        ' AutoFit on the row of column A runs after every cell of the row is
                        ' written and wrapped, so the row height follows the wrapped text of the
                        ' whole row.
                        celule("A" & liniaindex.ToString).Rows.AutoFit()
                    Next

                    For Each Coloana As DataGridViewColumn In .TabPageGrid.Grid.Columns
                        ' Widths are set after the rows; AutoFit above changes heights only.
                        celule(Coloana.HeaderText & "1").ColumnWidth = Optim.getIntegerValue(Coloana.Tag, 5)
                    Next

                End With
            Next
            'Si salveaza fisierul
            workBookLoco.SaveAs(caleFisier, SpreadsheetGear.FileFormat.Excel8)
        End Sub
    End Class
    ''' <summary>
    ''' Variant of the CSP exporter that adds a percentage data kind: cells tagged with a …_Procent
    ''' style are written divided by 100 and shown with a percent format.
    ''' </summary>
    Public Class export_BCSP
        ''' <summary>
        ''' The data block is grouped by data kind, not by level: the 12 levels as String (111 to
        ''' 122), then as Number (123 to 134), then as Procent (135 to 146). Styles are built for
        ''' every member between the markers, so the order does not matter, but each data member
        ''' needs the Level_DataKind form.
        ''' </summary>
        Public Enum StiluriFormatare_BCSP
            Neformatat
            MinimMinusUnu_AlteLinii
            TitluTabel
            AntetTabel
            LinieGoala
            MinimPlusUnu_AlteLinii
            MinimMinusUnu_Date = 110
            Colectie_String
            Investitie_String
            Obiect_String
            Deviz_String
            ArticolDeviz_String
            NCSDeviz_String
            ArticolNCSDeviz_String
            ListaEchipamente_String
            ArticolListaEchipamente_String
            NCSListaEchipamente_String
            ArticolNCSListaEchipamente_String
            Totaluri_String
            Colectie_Number
            Investitie_Number
            Obiect_Number
            Deviz_Number
            ArticolDeviz_Number
            NCSDeviz_Number
            ArticolNCSDeviz_Number
            ListaEchipamente_Number
            ArticolListaEchipamente_Number
            NCSListaEchipamente_Number
            ArticolNCSListaEchipamente_Number
            Totaluri_Number
            ''' <summary>
            ''' First Procent member, 135; the writer recognises percent cells by Procent in the
            ''' member name.
            ''' </summary>
            Colectie_Procent
            Investitie_Procent
            Obiect_Procent
            Deviz_Procent
            ArticolDeviz_Procent
            NCSDeviz_Procent
            ArticolNCSDeviz_Procent
            ListaEchipamente_Procent
            ArticolListaEchipamente_Procent
            NCSListaEchipamente_Procent
            ArticolNCSListaEchipamente_Procent
            Totaluri_Procent


            MaxPlusUnu_Date
        End Enum
        ''' <summary>
        ''' Same names and values as the CSP border variants, repeated as its own type because this
        ''' exporter's StilCelula is typed on it.
        ''' </summary>
        Public Enum StiluriBorduri_BCSP
            Fara
            MinimMinusUnu = 6
            __FaraLeft___FaraRight___FaraUp___FaraBottom
            __FaraLeft___FaraRight___FaraUp_GroasaBottom
            __FaraLeft___FaraRight_GroasaUp___FaraBottom
            SimplaLeft_SimplaRight_SimplaUp_SimplaBottom
            SimplaLeft_SimplaRight_SimplaUp_GroasaBottom
            SimplaLeft_SimplaRight_GroasaUp_SimplaBottom
            SimplaLeft_SimplaRight_GroasaUp_GroasaBottom
            SimplaLeft_GroasaRight_SimplaUp_SimplaBottom
            SimplaLeft_GroasaRight_SimplaUp_GroasaBottom
            SimplaLeft_GroasaRight_GroasaUp_SimplaBottom
            SimplaLeft_GroasaRight_GroasaUp_GroasaBottom
            GroasaLeft_SimplaRight_SimplaUp_SimplaBottom
            GroasaLeft_SimplaRight_SimplaUp_GroasaBottom
            GroasaLeft_SimplaRight_GroasaUp_SimplaBottom
            GroasaLeft_SimplaRight_GroasaUp_GroasaBottom
            GroasaLeft_GroasaRight_SimplaUp_SimplaBottom
            GroasaLeft_GroasaRight_SimplaUp_GroasaBottom
            GroasaLeft_GroasaRight_GroasaUp_SimplaBottom
            GroasaLeft_GroasaRight_GroasaUp_GroasaBottom
            MaximPlusUnu
        End Enum
        ''' <summary>
        ''' Tag object for this exporter; it must be an export_BCSP StilCelula, since the writer
        ''' converts the Tag to this type.
        ''' </summary>
        Public Class StilCelula
            Public _stilFormatare As StiluriFormatare_BCSP = StiluriFormatare_BCSP.Neformatat
            Public _stilBordura As StiluriBorduri_BCSP = StiluriBorduri_BCSP.SimplaLeft_SimplaRight_SimplaUp_SimplaBottom
            Public _stilExtins As New ExtinsCelule_BCSP
            Public Sub New(ByVal stilFormatare As StiluriFormatare_BCSP, _
                           ByVal stilBordura As StiluriBorduri_BCSP, _
                           ByVal stilExtins As ExtinsCelule_BCSP)
                _stilFormatare = stilFormatare
                _stilBordura = stilBordura
                _stilExtins = stilExtins
            End Sub

            ''' <summary>
            ''' Same naming scheme, e.g.
            ''' Colectie_Procent__SimplaLeft_SimplaRight_SimplaUp_SimplaBottom, used by both
            ''' generation and lookup.
            ''' </summary>
            Public ReadOnly Property denumireExcel() As String
                Get
                    Return _stilFormatare.ToString & "__" & _stilBordura.ToString
                End Get
            End Property


        End Class
        ''' <summary>
        ''' Rows down and columns right counting the cell itself; 1 by 1 means no merge.
        ''' </summary>
        Public Class ExtinsCelule_BCSP
            Public ExtinsJos As Integer = 1
            Public ExtinsDreapta As Integer = 1
            Public Sub New()
                ExtinsJos = 1
                ExtinsDreapta = 1
            End Sub
            Public Sub New(ByVal valoareJos As Integer, _
                           ByVal valoareDreapta As Integer)
                ExtinsJos = valoareJos
                ExtinsDreapta = valoareDreapta
            End Sub
        End Class
        ''' <summary>
        ''' Public entry; NumarZecimalePT sets the decimals of both the Number and the Procent
        ''' styles.
        ''' </summary>
        Public Shared Sub SalveazaFisierExport_BCSP(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByVal NumarZecimalePT As Long)
            Dim workBookLoco As SpreadsheetGear.IWorkbook = clsExportExcelBase.getInstance(caleFisier).workBook
            ' formatare stiluri
            genereazaStiluriExport_BCSP(workBookLoco, NumarZecimalePT)
            SalveazaFisierExcel(caleFisier, FoiExcel, workBookLoco)
        End Sub
        ''' <summary>
        ''' Same construction as the CSP generator but over 36 data members, so 1 + 19 × 3 + 19 × 36
        ''' = 742 named styles.
        ''' </summary>
        Private Shared Sub genereazaStiluriExport_BCSP(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal NumarZecimalePT As Long)
            For idx As Integer = workBookLoco.Styles.Count - 1 To 0 Step -1
            Next
            ' neformatat
            With New StilCelula(StiluriFormatare_BCSP.Neformatat, StiluriBorduri_BCSP.Fara, New ExtinsCelule_BCSP)
                If workBookLoco.Styles(.denumireExcel) Is Nothing Then workBookLoco.Styles.Add(.denumireExcel.ToString)
                With workBookLoco.Styles(.denumireExcel.ToString)
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Silver.ToArgb)
                End With
            End With
            ' stiluri Borduri
            For idxBordura As Integer = StiluriBorduri_BCSP.MinimMinusUnu + 1 To StiluriBorduri_BCSP.MaximPlusUnu - 1
                For idxFormatare As Integer = StiluriFormatare_BCSP.MinimMinusUnu_AlteLinii + 1 To StiluriFormatare_BCSP.MinimPlusUnu_AlteLinii - 1
                    With New StilCelula(idxFormatare, idxBordura, New ExtinsCelule_BCSP)
                        ' stiluri denumite
                        If workBookLoco.Styles(.denumireExcel) Is Nothing Then workBookLoco.Styles.Add(.denumireExcel.ToString)
                        workBookLoco.Styles(.denumireExcel).Font.Name = "Arial"
                        workBookLoco.Styles(.denumireExcel).Font.Bold = True
                        workBookLoco.Styles(.denumireExcel).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                        If idxFormatare = StiluriFormatare_BCSP.TitluTabel Then
                            workBookLoco.Styles(.denumireExcel).Font.Size = 16
                        Else
                            workBookLoco.Styles(.denumireExcel).Font.Size = 8
                        End If
                        workBookLoco.Styles(.denumireExcel).HorizontalAlignment = SpreadsheetGear.HAlign.Center
                        workBookLoco.Styles(.denumireExcel).VerticalAlignment = SpreadsheetGear.VAlign.Center
                        workBookLoco.Styles(.denumireExcel).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                        SeteazaBorduriStil(workBookLoco.Styles(.denumireExcel), idxBordura)
                    End With
                Next
            Next

            For idxBordura As Integer = StiluriBorduri_BCSP.MinimMinusUnu + 1 To StiluriBorduri_BCSP.MaximPlusUnu - 1
                ' Every data member from 111 to 146 is paired with every border variant from 7 to
                ' 25.
                For idxFormatare As Integer = StiluriFormatare_BCSP.MinimMinusUnu_Date + 1 To StiluriFormatare_BCSP.MaxPlusUnu_Date - 1
                    AdaugaStilExport_BCSP(workBookLoco, New StilCelula(idxFormatare, idxBordura, New ExtinsCelule_BCSP), NumarZecimalePT)
                Next
            Next

        End Sub

        ''' <summary>
        ''' Example: Investitie_Procent with GroasaLeft_GroasaRight_GroasaUp_GroasaBottom gives
        ''' Arial 8 pt bold on the level's fill with thick borders all round, right-aligned and
        ''' vertically centred, with the getFormatNumere format followed by " %".
        ''' </summary>
        Private Shared Sub AdaugaStilExport_BCSP(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal stil As StilCelula, ByVal NumarZecimalePT As Long)
            ' stilurile pentru formatarea celulelor
            Dim tipResursa = stil._stilFormatare.ToString.Split("_"c)(0)
            Dim tipData = stil._stilFormatare.ToString.Split("_"c)(1)
            Dim denumireStil = stil.denumireExcel
            ' adaug stilul denumit 
            ' cu toate setarile default(albe)
            If workBookLoco.Styles(denumireStil) Is Nothing Then workBookLoco.Styles.Add(denumireStil)
            workBookLoco.Styles(denumireStil).Font.Name = "Arial"
            SeteazaBorduriStil(workBookLoco.Styles(denumireStil), stil._stilBordura)
            workBookLoco.Styles(denumireStil).Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
            Select Case tipResursa
                ' Cases use the level part of the String members; all three data kinds of a level
                ' share that part, so one case styles its String, Number and Procent styles alike.
                Case StiluriFormatare_BCSP.Colectie_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_BCSP.Investitie_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(197, 217, 241)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_BCSP.Obiect_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(254, 198, 206)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_BCSP.Deviz_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(255, 229, 147)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_BCSP.ArticolDeviz_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(242, 242, 242)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_BCSP.NCSDeviz_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(192, 227, 153)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_BCSP.ArticolNCSDeviz_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(217, 217, 217)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_BCSP.ListaEchipamente_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(255, 229, 147)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8
                Case StiluriFormatare_BCSP.ArticolListaEchipamente_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(242, 242, 242)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_BCSP.NCSListaEchipamente_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(192, 227, 153)
                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_BCSP.ArticolNCSListaEchipamente_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(217, 217, 217)
                    workBookLoco.Styles(denumireStil).Font.Bold = False
                    workBookLoco.Styles(denumireStil).Font.Size = 8

                Case StiluriFormatare_BCSP.Totaluri_String.ToString.Split("_"c)(0)
                    workBookLoco.Styles(denumireStil).Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)

                    workBookLoco.Styles(denumireStil).Font.Bold = True
                    workBookLoco.Styles(denumireStil).Font.Size = 12
            End Select
            ' The data-kind part picks alignment and format: String top-left, Number and Procent
            ' right-aligned and vertically centred.
            Select Case tipData
                Case StiluriFormatare_BCSP.Colectie_String.ToString.Split("_"c)(1)
                    workBookLoco.Styles(denumireStil).VerticalAlignment = SpreadsheetGear.VAlign.Top
                    workBookLoco.Styles(denumireStil).HorizontalAlignment = SpreadsheetGear.HAlign.Left
                Case StiluriFormatare_BCSP.Colectie_Number.ToString.Split("_"c)(1)
                    workBookLoco.Styles(denumireStil).VerticalAlignment = SpreadsheetGear.VAlign.Center
                    workBookLoco.Styles(denumireStil).HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    workBookLoco.Styles(denumireStil).NumberFormat = SetariFormatare.getFormatNumere(NumarZecimalePT)
                ' In an Excel number format an unquoted % multiplies the shown value by 100, which
                ' is why the writer divides percentages by 100: a grid value of 12.5 is stored as
                ' 0.125 and displayed as 12.5 followed by %, with the decimals set by
                ' NumarZecimalePT.
                Case StiluriFormatare_BCSP.Colectie_Procent.ToString.Split("_"c)(1)
                    workBookLoco.Styles(denumireStil).VerticalAlignment = SpreadsheetGear.VAlign.Center
                    workBookLoco.Styles(denumireStil).HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    workBookLoco.Styles(denumireStil).NumberFormat = SetariFormatare.getFormatNumere(NumarZecimalePT) & " %"
            End Select
        End Sub
        ''' <summary>
        ''' Each edge is set from its own tokens in the variant name: a __Fara token gives no line,
        ''' a Simpla token a continuous line, a Groasa token a continuous Thick line. Fara contains
        ''' none of them, so a style paired with it keeps its borders unchanged.
        ''' </summary>
        Private Shared Sub SeteazaBorduriStil(ByRef Stil As SpreadsheetGear.IStyle, ByVal bordura As StiluriBorduri_BCSP)
            ' borduri
            If CType(bordura, StiluriBorduri_BCSP).ToString.Contains("__FaraLeft") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.None
            ElseIf CType(bordura, StiluriBorduri_BCSP).ToString.Contains("SimplaLeft") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
            ElseIf CType(bordura, StiluriBorduri_BCSP).ToString.Contains("GroasaLeft") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeLeft).Weight = SpreadsheetGear.BorderWeight.Thick
            End If
            ' The right edge is tested for __FaraRight, SimplaRight and GroasaRight in that order.
            If CType(bordura, StiluriBorduri_BCSP).ToString.Contains("__FaraRight") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.None
            ElseIf CType(bordura, StiluriBorduri_BCSP).ToString.Contains("SimplaRight") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
            ElseIf CType(bordura, StiluriBorduri_BCSP).ToString.Contains("GroasaRight") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeRight).Weight = SpreadsheetGear.BorderWeight.Thick
            End If
            If CType(bordura, StiluriBorduri_BCSP).ToString.Contains("__FaraUp") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.None
            ElseIf CType(bordura, StiluriBorduri_BCSP).ToString.Contains("SimplaUp") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
            ElseIf CType(bordura, StiluriBorduri_BCSP).ToString.Contains("GroasaUp") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeTop).Weight = SpreadsheetGear.BorderWeight.Thick
            End If
            If CType(bordura, StiluriBorduri_BCSP).ToString.Contains("__FaraBottom") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.None
            ElseIf CType(bordura, StiluriBorduri_BCSP).ToString.Contains("SimplaBottom") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
            ElseIf CType(bordura, StiluriBorduri_BCSP).ToString.Contains("GroasaBottom") Then
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                Stil.Borders(SpreadsheetGear.BordersIndex.EdgeBottom).Weight = SpreadsheetGear.BorderWeight.Thick
            End If
        End Sub

        ''' <summary>
        ''' Same flow as the CSP writer, with one more numeric branch for percentages.
        ''' </summary>
        Private Shared Sub SalveazaFisierExcel(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByRef workBookLoco As SpreadsheetGear.IWorkbook)
            Dim _workSheet As SpreadsheetGear.IWorksheet, celule As SpreadsheetGear.IRange, iRange As SpreadsheetGear.IRange
            ' pentru fiecare foaie de predat
            For index As Integer = 0 To FoiExcel.Count - 1
                If workBookLoco.Worksheets.Count < index + 1 Then workBookLoco.Worksheets.Add()
                _workSheet = workBookLoco.Worksheets.Item(index)
                celule = _workSheet.Cells
                With FoiExcel.Item(index)
                    ' redenumesc foaia
                    Dim indicele_Foaie As Integer = 0, esteNumeRedenumit As Boolean = False
                    While Not esteNumeRedenumit
                        Try
                            _workSheet.Name = numeFoaieExcel(.NumeFoaie, indicele_Foaie)
                            esteNumeRedenumit = True
                        Catch ex As Exception
                            indicele_Foaie += 1
                        End Try
                    End While
                    Dim liniaindex As Integer = 0

                    For Each Rand As DataGridViewRow In .TabPageGrid.Grid.Rows
                        liniaindex += 1
                        ' adaug un rand nou 
                        For Each Coloanaa As DataGridViewColumn In .TabPageGrid.Grid.Columns

                            ' atasare denumiri excel coloane 
                            iRange = celule((Coloanaa.HeaderText) & (liniaindex).ToString)
                            Dim stilCurent As StilCelula
                            If Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) Then
                                ' Must be an export_BCSP StilCelula; any other Tag type fails the
                                ' late-bound conversion.
                                stilCurent = Rand.Cells(Coloanaa.Index).Tag
                            Else
                                ' Untagged cells are written plainly, with no style change and no
                                ' merge.
                                stilCurent = New StilCelula(StiluriFormatare_BCSP.Neformatat, StiluriBorduri_BCSP.Fara, New ExtinsCelule_BCSP)
                            End If
                            If IsNothing(Rand.Cells(Coloanaa.Index).Value) Then
                                iRange.Formula = ""
                            ElseIf IsNumeric(Rand.Cells(Coloanaa.Index).Value) AndAlso CType(stilCurent._stilFormatare, StiluriFormatare_BCSP).ToString.Contains("Number") Then
                                ' …Number cells get the converted value as is.
                                iRange.Formula = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Rand.Cells(Coloanaa.Index).Value))
                            ElseIf IsNumeric(Rand.Cells(Coloanaa.Index).Value) AndAlso CType(stilCurent._stilFormatare, StiluriFormatare_BCSP).ToString.Contains("Procent") Then
                                ' Percent cells are numeric values under a …Procent style; the
                                ' value is divided by 100 before conversion, so 7.5 is written as
                                ' 0.075 and the style's format shows it as 7.5 %.
                                iRange.Formula = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Rand.Cells(Coloanaa.Index).Value) / 100)
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.StartsWith("=") Then
                                iRange.Formula = Rand.Cells(Coloanaa.Index).Value.ToString

                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Length > 250 Then
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Substring(0, 249) & ControlChars.Quote
                            Else
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "") & ControlChars.Quote
                            End If
                            ' merge cells daca sunt necesare
                            If stilCurent._stilExtins.ExtinsDreapta <> 1 Or stilCurent._stilExtins.ExtinsJos <> 1 Then
                                iRange.MergeCells = True
                                ' iRange becomes the merged block, ExtinsJos rows by ExtinsDreapta
                                ' columns, so the style below is applied to the whole block.
                                iRange = iRange.MergeArea(0, 0, _
                                (stilCurent._stilExtins.ExtinsJos - 1), _
                                (stilCurent._stilExtins.ExtinsDreapta - 1))
                                iRange.Merge()
                            End If

                            ' stiluri celula
                            If stilCurent._stilFormatare <> StiluriFormatare_BCSP.Neformatat Then
                                ' The style name combines formatting and border exactly as the
                                ' generator built it.
                                iRange.Style = workBookLoco.Styles(stilCurent.denumireExcel)
                            End If

                            ' wordwrap
                            iRange.Style.WrapText = True
                        Next
                        ' Row height is fitted once per row, after all of its cells have been
                        ' written and wrapped.
                        celule("A" & liniaindex.ToString).Rows.AutoFit()
                    Next

                    For Each Coloana As DataGridViewColumn In .TabPageGrid.Grid.Columns
                        celule(Coloana.HeaderText & "1").ColumnWidth = Optim.getIntegerValue(Coloana.Tag, 5)
                    Next

                End With
            Next
            'Si salveaza fisierul
            workBookLoco.SaveAs(caleFisier, SpreadsheetGear.FileFormat.Excel8)
        End Sub
    End Class
    ''' <summary>
    ''' Builds an offer template workbook whose cells are tagged with StilCelula objects; styles are
    ''' named only after the formatting member, so the border part of a tag does not select a style.
    ''' </summary>
    Public Class generareModel_OfertaXLS

        ''' <summary>
        ''' Tag object for this exporter; the writer converts each non-empty Tag to this type.
        ''' </summary>
        Public Class StilCelula
            Public _stilFormatare As StiluriGenerare_Model = StiluriGenerare_Model.Neformatat
            Public _stilBordura As StiluriBorduri_XLS = StiluriBorduri_XLS.SimplaLeft_SimplaRight_SimplaUp_SimplaBottom
            Public _stilExtins As New ExtinsCelule_XLS
            Public Sub New(ByVal stilFormatare As StiluriGenerare_Model, _
                           ByVal stilBordura As StiluriBorduri_XLS, _
                           ByVal stilExtins As ExtinsCelule_XLS)
                _stilFormatare = stilFormatare
                _stilBordura = stilBordura
                _stilExtins = stilExtins
            End Sub

            Public ReadOnly Property denumireExcel() As String
                Get
                    Return _stilFormatare.ToString & "__" & _stilBordura.ToString
                End Get
            End Property
        End Class
        ''' <summary>
        ''' Rows down and columns right counting the cell itself; 1 by 1 means no merge.
        ''' </summary>
        Public Class ExtinsCelule_XLS
            Public ExtinsJos As Integer = 1
            Public ExtinsDreapta As Integer = 1
            Public Sub New()
                ExtinsJos = 1
                ExtinsDreapta = 1
            End Sub
            Public Sub New(ByVal valoareJos As Integer, _
                           ByVal valoareDreapta As Integer)
                ExtinsJos = valoareJos
                ExtinsDreapta = valoareDreapta
            End Sub
        End Class
        ''' <summary>
        ''' Public entry: the six named styles are created first, then the sheets are written and
        ''' saved.
        ''' </summary>
        Public Shared Sub SalveazaFisierGenerare_Model(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByVal NumarZecimalePT As Long)
            Dim workBookLoco As SpreadsheetGear.IWorkbook = clsExportExcelBase.getInstance(caleFisier).workBook
            ' formatare stiluri
            genereazaStiluriGenerare_Model(workBookLoco, NumarZecimalePT)
            SalveazaFisierExcel(caleFisier, FoiExcel, workBookLoco)
        End Sub
        ''' <summary>
        ''' Creates six styles named after StiluriGenerare_Model members, all Arial with thin
        ''' borders, centred both ways and wrapping: AntetTabel bold 9 pt on white, the two
        ''' TipColoana styles italic 8 pt (red text when mandatory, black when optional), the two
        ''' ParametriiFisaTehnica styles bold 9 pt on yellow and on red, and NumeProducator bold 9
        ''' pt on light green. Neformatat gets no style.
        ''' </summary>
        Private Shared Sub genereazaStiluriGenerare_Model(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal NumarZecimalePT As Long)
            For idx As Integer = workBookLoco.Styles.Count - 1 To 0 Step -1
            Next
            With StiluriGenerare_Model.AntetTabel
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Arial"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 9
                    .Font.Bold = True
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                    .VerticalAlignment = SpreadsheetGear.VAlign.Center
                    .WrapText = True
                End With
            End With
            ' The two TipColoana styles differ only in font colour.
            With StiluriGenerare_Model.TipColoana_obligatorie
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Arial"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Red.ToArgb)
                    .Font.Size = 8
                    .Font.Italic = True
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                    .VerticalAlignment = SpreadsheetGear.VAlign.Center
                    .WrapText = True
                End With
            End With
            With StiluriGenerare_Model.TipColoana_optional
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Arial"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 8
                    .Font.Italic = True
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                    .VerticalAlignment = SpreadsheetGear.VAlign.Center
                    .WrapText = True
                End With
            End With
            ' The two ParametriiFisaTehnica styles differ only in fill colour.
            With StiluriGenerare_Model.ParametriiFisaTehnica_CaietSarcini
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Arial"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 9
                    .Font.Bold = True
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Yellow.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                    .VerticalAlignment = SpreadsheetGear.VAlign.Center
                    .WrapText = True
                End With
            End With
            With StiluriGenerare_Model.ParametriiFisaTehnica_Producator
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Arial"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 9
                    .Font.Bold = True
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Red.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                    .VerticalAlignment = SpreadsheetGear.VAlign.Center
                    .WrapText = True
                End With
            End With
            With StiluriGenerare_Model.NumeProducator
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Arial"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = 9
                    .Font.Bold = True
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.LightGreen.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                    .VerticalAlignment = SpreadsheetGear.VAlign.Center
                    .WrapText = True
                End With
            End With

        End Sub
        ''' <summary>
        ''' Same border variant names and values as the other exporters; StilCelula here is typed on
        ''' this enum.
        ''' </summary>
        Public Enum StiluriBorduri_XLS
            Fara
            MinimMinusUnu = 6
            __FaraLeft___FaraRight___FaraUp___FaraBottom
            __FaraLeft___FaraRight___FaraUp_GroasaBottom
            __FaraLeft___FaraRight_GroasaUp___FaraBottom
            SimplaLeft_SimplaRight_SimplaUp_SimplaBottom
            SimplaLeft_SimplaRight_SimplaUp_GroasaBottom
            SimplaLeft_SimplaRight_GroasaUp_SimplaBottom
            SimplaLeft_SimplaRight_GroasaUp_GroasaBottom
            SimplaLeft_GroasaRight_SimplaUp_SimplaBottom
            SimplaLeft_GroasaRight_SimplaUp_GroasaBottom
            SimplaLeft_GroasaRight_GroasaUp_SimplaBottom
            SimplaLeft_GroasaRight_GroasaUp_GroasaBottom
            GroasaLeft_SimplaRight_SimplaUp_SimplaBottom
            GroasaLeft_SimplaRight_SimplaUp_GroasaBottom
            GroasaLeft_SimplaRight_GroasaUp_SimplaBottom
            GroasaLeft_SimplaRight_GroasaUp_GroasaBottom
            GroasaLeft_GroasaRight_SimplaUp_SimplaBottom
            GroasaLeft_GroasaRight_SimplaUp_GroasaBottom
            GroasaLeft_GroasaRight_GroasaUp_SimplaBottom
            GroasaLeft_GroasaRight_GroasaUp_GroasaBottom
            MaximPlusUnu
        End Enum
        ''' <summary>
        ''' Member names double as style names, so each member used in a Tag other than Neformatat
        ''' must be styled in genereazaStiluriGenerare_Model.
        ''' </summary>
        Public Enum StiluriGenerare_Model
            Neformatat
            AntetTabel
            TipColoana_obligatorie
            TipColoana_optional

            ParametriiFisaTehnica_CaietSarcini
            ParametriiFisaTehnica_Producator
            NumeProducator
        End Enum
        ''' <summary>
        ''' Same sheet naming and value rules as the other writers; merges come from the extent in
        ''' each StilCelula and text is wrapped, but row heights are not fitted.
        ''' </summary>
        Private Shared Sub SalveazaFisierExcel(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByRef workBookLoco As SpreadsheetGear.IWorkbook)
            Dim _workSheet As SpreadsheetGear.IWorksheet, celule As SpreadsheetGear.IRange, iRange As SpreadsheetGear.IRange
            ' pentru fiecare foaie de predat
            For index As Integer = 0 To FoiExcel.Count - 1
                If workBookLoco.Worksheets.Count < index + 1 Then workBookLoco.Worksheets.Add()
                _workSheet = workBookLoco.Worksheets.Item(index)
                celule = _workSheet.Cells
                With FoiExcel.Item(index)
                    ' redenumesc foaia
                    Dim indicele_Foaie As Integer = 0, esteNumeRedenumit As Boolean = False
                    While Not esteNumeRedenumit
                        Try
                            ' Retries with a counter suffix for as long as the assignment throws.
                            _workSheet.Name = numeFoaieExcel(.NumeFoaie, indicele_Foaie)
                            esteNumeRedenumit = True
                        Catch ex As Exception
                            indicele_Foaie += 1
                        End Try
                    End While
                    Dim liniaindex As Integer = 0

                    For Each Rand As DataGridViewRow In .TabPageGrid.Grid.Rows
                        liniaindex += 1
                        ' adaug un rand nou 
                        For Each Coloanaa As DataGridViewColumn In .TabPageGrid.Grid.Columns

                            ' atasare denumiri excel coloane 
                            iRange = celule((Coloanaa.HeaderText) & (liniaindex).ToString)
                            Dim stilCurent As StilCelula
                            If Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) Then
                                ' The Tag must be a generareModel_OfertaXLS StilCelula for this
                                ' late-bound conversion to succeed.
                                stilCurent = Rand.Cells(Coloanaa.Index).Tag
                            Else
                                ' Untagged cells are treated as Neformatat with no border and no
                                ' merge.
                                stilCurent = New StilCelula(StiluriGenerare_Model.Neformatat, StiluriBorduri_XLS.Fara, New ExtinsCelule_XLS)
                            End If
                            If IsNothing(Rand.Cells(Coloanaa.Index).Value) Then
                                iRange.Formula = ""
                            ElseIf IsNumeric(Rand.Cells(Coloanaa.Index).Value) AndAlso CType(stilCurent._stilFormatare, StiluriGenerare_Model).ToString.Contains("Number") Then
                                iRange.Formula = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Rand.Cells(Coloanaa.Index).Value))
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.StartsWith("=") Then
                                iRange.Formula = Rand.Cells(Coloanaa.Index).Value.ToString
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Length > 250 Then
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Substring(0, 249) & ControlChars.Quote
                            Else

                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "") & ControlChars.Quote


                            End If
                            ' merge cells daca sunt necesare
                            If stilCurent._stilExtins.ExtinsDreapta <> 1 Or stilCurent._stilExtins.ExtinsJos <> 1 Then
                                iRange.MergeCells = True
                                ' The merged block spans ExtinsJos rows and ExtinsDreapta columns
                                ' from this cell, and iRange moves to it so the style covers all
                                ' of it.
                                iRange = iRange.MergeArea(0, 0, _
                                (stilCurent._stilExtins.ExtinsJos - 1), _
                                (stilCurent._stilExtins.ExtinsDreapta - 1))
                                iRange.Merge()
                            End If

                            ' stiluri celula
                            If stilCurent._stilFormatare <> StiluriGenerare_Model.Neformatat Then
                                ' The style is found by the formatting member's name alone, as
                                ' genereazaStiluriGenerare_Model named it. Reading the Tag again
                                ' is safe here: an untagged cell was given Neformatat above and
                                ' never reaches this line.
                                iRange.Style = workBookLoco.Styles(CType(Rand.Cells(Coloanaa.Index).Tag, StilCelula)._stilFormatare.ToString)
                            End If

                            ' wordwrap
                            iRange.Style.WrapText = True
                        Next
                    Next

                    For Each Coloana As DataGridViewColumn In .TabPageGrid.Grid.Columns
                        ' Widths come from the grid column Tags once all rows are written.
                        celule(Coloana.HeaderText & "1").ColumnWidth = Optim.getIntegerValue(Coloana.Tag, 5)
                    Next

                End With
            Next
            'Si salveaza fisierul
            workBookLoco.SaveAs(caleFisier, SpreadsheetGear.FileFormat.Excel8)
        End Sub


    End Class
    ''' <summary>
    ''' Exporter for a layout with a header block of label and value pairs above a table, sized by a
    ''' report options row: fonts follow its Font_Size and number formats its decimal counts.
    ''' </summary>
    Public Class export_LA

        ''' <summary>
        ''' Explicit values split the members into layout lines (0 to 3), header pairs (5 and 6) and
        ''' table cells (10 to 16); every member has a style, and those whose name contains Number
        ''' are written as numbers.
        ''' </summary>
        Public Enum StiluriExport_LA
            Neformatat
            TitluTabel
            AntetTabel
            LinieGoala
            ''' <summary>
            ''' Labels of the header block; the writer merges them over three columns.
            ''' </summary>
            ElementAntet = 5
            ValoareElementAntet
            ''' <summary>
            ''' Text cells start at 10, and the Number members that follow are all written as
            ''' numbers by the writer.
            ''' </summary>
            Text_Editabil = 10
            Text_Needitabil
            Number_Cantitate_Editabil
            Number_Pret_Editabil
            Number_Pret_Needitabil
            Number_Valoare
            Number_Total
        End Enum

        ''' <summary>
        ''' linieOptiuni must be filled in, since the style pass reads Font_Size and three decimal
        ''' counts from it.
        ''' </summary>
        Public Shared Sub SalveazaFisierExport_LA(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByVal linieOptiuni As DSRapoarte.OptiuniRaportareRow)
            Dim workBookLoco As SpreadsheetGear.IWorkbook = clsExportExcelBase.getInstance(caleFisier).workBook
            ' formatare stiluri
            genereazaStiluriExport_LA(workBookLoco, linieOptiuni)
            SalveazaFisierExcel(caleFisier, FoiExcel, workBookLoco)
        End Sub
        ''' <summary>
        ''' Creates a style for every member, so any Tag value the writer meets finds one.
        ''' </summary>
        Private Shared Sub genereazaStiluriExport_LA(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal linieOptiuni As DSRapoarte.OptiuniRaportareRow)
            For idx As Integer = workBookLoco.Styles.Count - 1 To 0 Step -1
            Next
            ' Antet
            With StiluriExport_LA.ElementAntet
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.None
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    ' Header labels and values are one point larger than the table font, so 10 pt
                    ' tables give 11 pt header lines.
                    .Font.Size = linieOptiuni.Font_Size + 1
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Left
                    .VerticalAlignment = SpreadsheetGear.VAlign.Top
                    .WrapText = True
                End With
            End With
            With StiluriExport_LA.ValoareElementAntet
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.None
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size + 1
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Left
                    .VerticalAlignment = SpreadsheetGear.VAlign.Top
                    .WrapText = True
                End With
            End With
            ' neformatat
            With StiluriExport_LA.Neformatat
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                End With
            End With
            ' titlu tabel
            With StiluriExport_LA.TitluTabel
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.None
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    ' Fix truncates half the table font, so 10 pt gives a 15 pt title and 9 pt
                    ' gives 9 + 4 = 13 pt.
                    .Font.Size = linieOptiuni.Font_Size + Fix(linieOptiuni.Font_Size / 2)
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                End With
            End With
            ' antet tabel
            With StiluriExport_LA.AntetTabel
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                    .VerticalAlignment = SpreadsheetGear.VAlign.Top
                    .WrapText = True
                End With
            End With
            ' linie goala
            With StiluriExport_LA.LinieGoala
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.None
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.None
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Center
                End With
            End With
            ' text editabil
            With StiluriExport_LA.Text_Editabil
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Left
                End With
            End With
            ' text needitabil
            With StiluriExport_LA.Text_Needitabil
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size
                    ' Read-only text is shaded light grey, editable text stays white.
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.LightGray.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Left
                End With
            End With
            ' Number_Cantitate_Editabil
            With StiluriExport_LA.Number_Cantitate_Editabil
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    ' Quantities and unit prices take their decimals from separate option fields,
                    ' while values and totals share the total-price setting, so each column kind
                    ' can show its own precision.
                    .NumberFormat = SetariFormatare.getFormatNumere(linieOptiuni.Numar_zecimale_afisat_Cantitate)
                End With
            End With
            ' Number_Pret_Editabil
            With StiluriExport_LA.Number_Pret_Editabil
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.White.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    .NumberFormat = SetariFormatare.getFormatNumere(linieOptiuni.Numar_zecimale_afisat_Pret_unitar)
                End With
            End With
            ' Number_Pret_Needitabil
            With StiluriExport_LA.Number_Pret_Needitabil
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.LightGray.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    .NumberFormat = SetariFormatare.getFormatNumere(linieOptiuni.Numar_zecimale_afisat_Pret_unitar)
                End With
            End With
            ' Number_Valoare
            With StiluriExport_LA.Number_Valoare
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.LightGray.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    .NumberFormat = SetariFormatare.getFormatNumere(linieOptiuni.Numar_zecimale_afisat_Pret_total)
                End With
            End With
            ' Number_Total
            With StiluriExport_LA.Number_Total
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Courier New"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = linieOptiuni.Font_Size
                    .Interior.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.LightGray.ToArgb)
                    .HorizontalAlignment = SpreadsheetGear.HAlign.Right
                    .NumberFormat = SetariFormatare.getFormatNumere(linieOptiuni.Numar_zecimale_afisat_Pret_total)
                End With
            End With
        End Sub

        ''' <summary>
        ''' Same sheet and value rules as the other writers; merges are chosen from the Tag member,
        ''' with widths tied to the grid's column count.
        ''' </summary>
        Private Shared Sub SalveazaFisierExcel(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByRef workBookLoco As SpreadsheetGear.IWorkbook)
            Dim _workSheet As SpreadsheetGear.IWorksheet, celule As SpreadsheetGear.IRange, iRange As SpreadsheetGear.IRange
            ' pentru fiecare foaie de predat
            For index As Integer = 0 To FoiExcel.Count - 1
                If workBookLoco.Worksheets.Count < index + 1 Then workBookLoco.Worksheets.Add()
                _workSheet = workBookLoco.Worksheets.Item(index)
                celule = _workSheet.Cells
                With FoiExcel.Item(index)
                    ' redenumesc foaia
                    Dim indicele_Foaie As Integer = 0, esteNumeRedenumit As Boolean = False
                    While Not esteNumeRedenumit
                        Try
                            ' Retries with "(1)", "(2)" and so on for as long as the assignment
                            ' throws.
                            _workSheet.Name = numeFoaieExcel(.NumeFoaie, indicele_Foaie)
                            esteNumeRedenumit = True
                        Catch ex As Exception
                            indicele_Foaie += 1
                        End Try
                    End While
                    Dim liniaindex As Integer = 0

                    For Each Rand As DataGridViewRow In .TabPageGrid.Grid.Rows
                        liniaindex += 1
                        ' adaug un rand nou 
                        ' scriu pe coloane primele n celule
                        For Each Coloanaa As DataGridViewColumn In .TabPageGrid.Grid.Columns

                            ' atasare denumiri excel coloane 
                            iRange = celule((Coloanaa.HeaderText) & (liniaindex).ToString)
                            If IsNothing(Rand.Cells(Coloanaa.Index).Value) Then
                                iRange.Formula = ""
                            ElseIf IsNumeric(Rand.Cells(Coloanaa.Index).Value) AndAlso Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) AndAlso CType(Rand.Cells(Coloanaa.Index).Tag, StiluriExport_LA).ToString.Contains("Number") Then
                                ' Every member whose name contains Number, the quantity, price,
                                ' value and total cells, takes the numeric path; Text and header
                                ' cells are written as text even when their value is numeric.
                                iRange.Formula = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Rand.Cells(Coloanaa.Index).Value))
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.StartsWith("=") Then
                                iRange.Formula = Rand.Cells(Coloanaa.Index).Value.ToString
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Length > 250 Then
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Substring(0, 249) & ControlChars.Quote
                            Else
                                ' Quotes are stripped and the text wrapped as a string formula, so
                                ' it stays text in Excel.
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "") & ControlChars.Quote
                            End If
                            ' stiluri celula
                            If Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) Then
                                ' merge cells daca sunt necesare
                                Select Case CType(Rand.Cells(Coloanaa.Index).Tag, StiluriExport_LA)
                                    ' Title and blank lines are merged from this cell across
                                    ' ColumnCount columns, so they span the table only when tagged
                                    ' in the first column.
                                    Case StiluriExport_LA.TitluTabel, StiluriExport_LA.LinieGoala
                                        iRange.MergeCells = True
                                        iRange = iRange.MergeArea(0, 0, _
                                            0, _
                                            (.TabPageGrid.Grid.ColumnCount - 1))
                                        iRange.Merge()
                                    ' A header label covers three columns, offsets 0 to 2, e.g.
                                    ' A3:C3.
                                    Case StiluriExport_LA.ElementAntet
                                        iRange.MergeCells = True
                                        iRange = iRange.MergeArea(0, 0, 0, 2)
                                        iRange.Merge()
                                    ' A header value spans ColumnCount - 3 columns, offsets 0 to
                                    ' ColumnCount - 4, so a label at A followed by its value at D
                                    ' fill the table's width exactly: with 10 grid columns, A:C
                                    ' and D:J.
                                    Case StiluriExport_LA.ValoareElementAntet
                                        iRange.MergeCells = True
                                        iRange = iRange.MergeArea(0, 0, 0, (.TabPageGrid.Grid.ColumnCount - 4))
                                        iRange.Merge()
                                End Select
                                ' aplica stil celula
                                iRange.Style = workBookLoco.Styles(CType(CType(Rand.Cells(Coloanaa.Index).Tag, StiluriExport_LA).ToString, String))
                            Else
                                ' Untagged cells get Neformatat, black on white.
                                iRange.Style = workBookLoco.Styles(StiluriExport_LA.Neformatat.ToString)

                            End If
                        Next
                    Next

                    For Each Coloana As DataGridViewColumn In .TabPageGrid.Grid.Columns
                        ' Widths come from each grid column's Tag once all rows are written.
                        celule(Coloana.HeaderText & "1").ColumnWidth = Optim.getIntegerValue(Coloana.Tag, 5)
                    Next


                End With
            Next
            'Si salveaza fisierul
            workBookLoco.SaveAs(caleFisier, SpreadsheetGear.FileFormat.Excel8)

        End Sub

    End Class

    ''' <summary>
    ''' Exporter for a load chart grid whose cells carry TagCelulaExcel objects with a style and an
    ''' optional merge width; only the LinieNecesar, LinieAlocat and LinieDiferenta rows are written
    ''' as numbers.
    ''' </summary>
    Public Class export_GraficIncarcarePM


        ''' <summary>
        ''' Order matters: the writer treats LinieNecesar to LinieDiferenta_Negativa (values 5 to 8)
        ''' as a numeric range, so inserting or moving members inside or around that range changes
        ''' which rows are exported as numbers.
        ''' </summary>
        Public Enum StiluriExport_PM
            TitluTabel
            LinieGoala
            ColoanaHeader
            LinieUnitateTimp
            ColoanaZiNelucratoareSauAfaraInterval
            LinieNecesar
            LinieAlocat
            LinieDiferenta_Pozitiva
            LinieDiferenta_Negativa
            Neformatat
        End Enum


        ''' <summary>
        ''' Tag object for this exporter, fixed at construction and exposed through read-only
        ''' properties.
        ''' </summary>
        Public Class TagCelulaExcel
            Private _stil As StiluriExport_PM
            ''' <summary>
            ''' Offset of the last extra column that a LinieUnitateTimp cell is merged with; 0 means
            ''' the cell stays alone.
            ''' </summary>
            Private _numarCeluleMerge As Integer
            Public Sub New(ByVal stilCelula As StiluriExport_PM, ByVal numarCelule As Integer)
                _stil = stilCelula
                _numarCeluleMerge = numarCelule
            End Sub
            ''' <summary>
            ''' Single-argument form for cells that are never widened.
            ''' </summary>
            Public Sub New(ByVal stilCelula As StiluriExport_PM)
                _stil = stilCelula
                _numarCeluleMerge = 0
            End Sub
            Public ReadOnly Property Stil() As StiluriExport_PM
                Get
                    Return _stil
                End Get
            End Property
            Public ReadOnly Property NumarCeluleMerge() As Integer
                Get
                    Return _numarCeluleMerge
                End Get
            End Property
        End Class


        ''' <summary>
        ''' Public entry; numarZecimale becomes the number format of every style, and the table font
        ''' size from SetariFormatare is handed to the style pass.
        ''' </summary>
        Public Shared Sub SalveazaFisierExport_PM(ByVal caleFisier As String, ByVal numarZecimale As Integer, ByRef FoiExcel As List(Of FoaieExcelImportExport))
            Dim workBookLoco As SpreadsheetGear.IWorkbook = clsExportExcelBase.getInstance(caleFisier).workBook
            ' formatare stiluri
            genereazaStiluriExport_PM(workBookLoco, SetariFormatare.FontTabele.Size, numarZecimale)
            SalveazaFisierExcel(caleFisier, FoiExcel, workBookLoco)
        End Sub
        ''' <summary>
        ''' Every member gets a style through setStyle, all with the same number format: the title
        ''' is 12 pt bold and centred, the column header row 8 pt bold, and every other style 8 pt
        ''' plain, with a red fill for negative differences.
        ''' </summary>
        Private Shared Sub genereazaStiluriExport_PM(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal Font_Size As Single, ByVal numarZecimale As Integer)
            For idx As Integer = workBookLoco.Styles.Count - 1 To 0 Step -1
            Next
            setStyle(workBookLoco, StiluriExport_PM.TitluTabel, 12, True, numarZecimale, Color.White, SpreadsheetGear.HAlign.Center)
            setStyle(workBookLoco, StiluriExport_PM.LinieGoala, 8, False, numarZecimale, Color.White, SpreadsheetGear.HAlign.Left)
            setStyle(workBookLoco, StiluriExport_PM.ColoanaHeader, 8, True, numarZecimale, SetariFormatare.CuloareFundalTabeleReadOnly, SpreadsheetGear.HAlign.Left)
            ' Two backgrounds are derived by frmPM.getCuloare from the read-only table colour,
            ' each with its own factor: one for LinieUnitateTimp, one for
            ' ColoanaZiNelucratoareSauAfaraInterval.
            setStyle(workBookLoco, StiluriExport_PM.LinieUnitateTimp, 8, False, numarZecimale, frmPM.getCuloare(SetariFormatare.CuloareFundalTabeleReadOnly, 0.666666666666667D), SpreadsheetGear.HAlign.Center)
            setStyle(workBookLoco, StiluriExport_PM.ColoanaZiNelucratoareSauAfaraInterval, 8, False, numarZecimale, frmPM.getCuloare(SetariFormatare.CuloareFundalTabeleReadOnly, 0.75D), SpreadsheetGear.HAlign.Right)
            setStyle(workBookLoco, StiluriExport_PM.LinieNecesar, 8, False, numarZecimale, SetariFormatare.CuloareFundalTabeleReadOnly, SpreadsheetGear.HAlign.Right)
            setStyle(workBookLoco, StiluriExport_PM.LinieAlocat, 8, False, numarZecimale, SetariFormatare.CuloareFundalTabeleEditabil, SpreadsheetGear.HAlign.Right)
            setStyle(workBookLoco, StiluriExport_PM.LinieDiferenta_Pozitiva, 8, False, numarZecimale, SetariFormatare.CuloareFundalTabeleReadOnly, SpreadsheetGear.HAlign.Right)
            ' A negative difference gets a red fill, so it stands out from the positive difference
            ' rows on the read-only colour.
            setStyle(workBookLoco, StiluriExport_PM.LinieDiferenta_Negativa, 8, False, numarZecimale, Color.Red, SpreadsheetGear.HAlign.Right)
            setStyle(workBookLoco, StiluriExport_PM.Neformatat, 8, False, numarZecimale, Color.White, SpreadsheetGear.HAlign.General)
        End Sub
        ''' <summary>
        ''' Creates or overwrites one Arial Narrow style with thin borders on all edges and black
        ''' text; only size, boldness, fill, horizontal alignment and decimals come from the
        ''' arguments.
        ''' </summary>
        Private Shared Sub setStyle(ByRef workBookLoco As SpreadsheetGear.IWorkbook, ByVal stil As StiluriExport_PM, ByVal Font_Size As Single, ByVal bold As Boolean, ByVal numarZecimale As Integer, ByVal backColor As Color, ByVal aliniereOrizontala As SpreadsheetGear.HAlign)
            With stil
                If workBookLoco.Styles(.ToString) Is Nothing Then workBookLoco.Styles.Add(.ToString)
                With workBookLoco.Styles(.ToString)
                    .Font.Name = "Arial Narrow"
                    .Borders(SpreadsheetGear.BordersIndex.EdgeLeft).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeRight).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeTop).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Borders(SpreadsheetGear.BordersIndex.EdgeBottom).LineStyle = SpreadsheetGear.LineStyle.Continuous
                    .Font.Color = SpreadsheetGear.Drawing.Color.FromArgb(Color.Black.ToArgb)
                    .Font.Size = Font_Size
                    .Font.Bold = bold
                    ' The System.Drawing.Color argument is converted to a SpreadsheetGear colour
                    ' by this CType.
                    .Interior.Color = CType(backColor, SpreadsheetGear.Drawing.Color)
                    .HorizontalAlignment = aliniereOrizontala
                    ' Every PM style gets the numeric format, text styles included; it affects
                    ' only cells that hold numbers.
                    .NumberFormat = SetariFormatare.getFormatNumere(numarZecimale)
                End With
            End With
        End Sub
        ''' <summary>
        ''' Same sheet and value rules as the other writers; numbers are recognised by style range
        ''' and merges by the Tag's merge width.
        ''' </summary>
        Private Shared Sub SalveazaFisierExcel(ByVal caleFisier As String, ByRef FoiExcel As List(Of FoaieExcelImportExport), ByRef workBookLoco As SpreadsheetGear.IWorkbook)
            Dim _workSheet As SpreadsheetGear.IWorksheet, celule As SpreadsheetGear.IRange, iRange As SpreadsheetGear.IRange
            ' pentru fiecare foaie de predat
            For index As Integer = 0 To FoiExcel.Count - 1
                If workBookLoco.Worksheets.Count < index + 1 Then workBookLoco.Worksheets.Add()
                _workSheet = workBookLoco.Worksheets.Item(index)
                celule = _workSheet.Cells
                With FoiExcel.Item(index)
                    ' redenumesc foaia
                    Dim indicele_Foaie As Integer = 0, esteNumeRedenumit As Boolean = False
                    While Not esteNumeRedenumit
                        Try
                            ' Retries with a counter suffix for as long as the assignment throws.
                            _workSheet.Name = numeFoaieExcel(.NumeFoaie, indicele_Foaie)
                            esteNumeRedenumit = True
                        Catch ex As Exception
                            indicele_Foaie += 1
                        End Try
                    End While
                    Dim liniaindex As Integer = 0

                    For Each Rand As DataGridViewRow In .TabPageGrid.Grid.Rows
                        liniaindex += 1
                        ' adaug un rand nou
                        For Each Coloanaa As DataGridViewColumn In .TabPageGrid.Grid.Columns
                            ' atasare denumiri excel coloane 
                            iRange = celule((Coloanaa.HeaderText) & (liniaindex).ToString)
                            If IsNothing(Rand.Cells(Coloanaa.Index).Value) Then
                                iRange.Formula = ""
                            ElseIf IsNumeric(Rand.Cells(Coloanaa.Index).Value) AndAlso Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) AndAlso CType(Rand.Cells(Coloanaa.Index).Tag, TagCelulaExcel).Stil >= StiluriExport_PM.LinieNecesar AndAlso CType(Rand.Cells(Coloanaa.Index).Tag, TagCelulaExcel).Stil <= StiluriExport_PM.LinieDiferenta_Negativa Then
                                ' Taken only for values tagged with LinieNecesar, LinieAlocat or
                                ' one of the two LinieDiferenta styles, checked as a numeric range
                                ' on the enum; any other numeric value, e.g. in a time-unit cell,
                                ' becomes quoted text.
                                iRange.Formula = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Rand.Cells(Coloanaa.Index).Value))
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.StartsWith("=") Then
                                iRange.Formula = Rand.Cells(Coloanaa.Index).Value.ToString
                            ElseIf Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Length > 250 Then
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "").Substring(0, 249) & ControlChars.Quote
                            Else
                                iRange.Formula = "=" & ControlChars.Quote & Rand.Cells(Coloanaa.Index).Value.ToString.Replace(ControlChars.Quote, "") & ControlChars.Quote
                            End If
                            ' stiluri celula
                            If Not IsNothing(Rand.Cells(Coloanaa.Index).Tag) Then
                                ' merge cells daca sunt necesare
                                Select Case CType(Rand.Cells(Coloanaa.Index).Tag, TagCelulaExcel).Stil
                                    ' Blank and title lines are merged from this cell across
                                    ' ColumnCount columns.
                                    Case StiluriExport_PM.LinieGoala, StiluriExport_PM.TitluTabel
                                        iRange.MergeCells = True
                                        iRange = iRange.MergeArea(0, 0, _
                                            0, _
                                            (.TabPageGrid.Grid.ColumnCount - 1))
                                        iRange.Merge()
                                    Case StiluriExport_PM.LinieUnitateTimp
                                        iRange.MergeCells = True
                                        ' A time-unit cell spans NumarCeluleMerge + 1 columns,
                                        ' offsets 0 to NumarCeluleMerge: with 6 the merge covers
                                        ' this cell and the six to its right.
                                        iRange = iRange.MergeArea(0, 0, 0, CType(Rand.Cells(Coloanaa.Index).Tag, TagCelulaExcel).NumarCeluleMerge)
                                        iRange.Merge()
                                End Select
                                ' aplica stil celula
                                iRange.Style = workBookLoco.Styles(CType(CType(Rand.Cells(Coloanaa.Index).Tag, TagCelulaExcel).Stil, [Enum]).ToString)
                            Else
                                ' Untagged cells get the Neformatat style, 8 pt on white with
                                ' general alignment.
                                iRange.Style = workBookLoco.Styles(StiluriExport_PM.Neformatat.ToString)

                            End If
                        Next
                    Next

                    For Each Coloana As DataGridViewColumn In .TabPageGrid.Grid.Columns
                        ' Widths come from each grid column's Tag once all rows are written.
                        celule(Coloana.HeaderText & "1").ColumnWidth = Optim.getIntegerValue(Coloana.Tag, 5)
                    Next

                End With
            Next
            'Si salveaza fisierul
            workBookLoco.SaveAs(caleFisier, SpreadsheetGear.FileFormat.Excel8)
        End Sub

    End Class

End Class
