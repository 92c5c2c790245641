' Handles keyboard shortcuts for the estimate grid (dgvCorpDeviz) and the expert-add grid, paints
' each estimate row by resource type and source, sets which cells can be edited, restores the
' first visible cell after repaints, and applies bulk quantity changes to settlement columns. Row
' painting and the two first-cell timers share state: deseneazaLinie stamps _lastPaintTime, and
' the timers compare it with _lastSetFDCTime to tell when painting has settled. The settlement
' handlers all write to the column named by the clicked menu item's Tag, across the rows from
' getCeluleSelectateDataSourceName. Option Compare Text makes every string comparison here
' case-insensitive, so a Sursa of "g" matches "G".
Option Compare Text

Imports GarneTo.Utilitare
Imports ClipboardValues
Imports GarneTo.Procese
Imports GarneTo.FormatareControale
Imports CarlosAg.ExcelXmlWriter
Imports SpreadsheetGear

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form


#Region "Comenzi rapide meniu"


    ''' <summary>
    ''' Metoda care detecteaza taste speciale (ex. CTRL+V) pentru adaugare comenzi rapide meniu
    ''' </summary>
    ''' <param name="msg">Mesajul Windows</param>
    ''' <param name="keyData">Tastele apasate</param>
    ''' <returns>True daca tasta este o comanda rapida; Altfel returneaza metoda de baza</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Branches that return True consume the key; every other path ends in
        ' MyBase.ProcessCmdKey, so the focused control still gets the key after the shortcut work
        ' is done.
        Select Case keyData
            ' Ctrl+V runs the paste handler only while the toolbar paste button is enabled, and
            ' there is no Return, so base processing still runs afterwards.
            Case Keys.Control Or Keys.V
                If tsb___Paste.Enabled = True Then
                    ctmPaste_Click(ctmPaste, New EventArgs)
                End If
            ' The numeric-keypad decimal key is replaced with the current culture's separator and
            ' consumed. For example, under a culture whose separator is a comma, the key types
            ' ",".
            Case Keys.Decimal
                SendKeys.Send(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
            Case Keys.Control Or Keys.Enter
                ' CTRL+ENTER - comuta intre adaugare expert / gruparea resurselor in deviz
                switchTipAdaugareExpert()
                Return True
            ' Enter behaves differently in three contexts. Only the branch for the expert grid
            ' consumes the key; in the other two, the grid's own Enter handling still runs through
            ' the base call.
            Case Keys.Enter
                ' Inside a DataGridView, the text editing control's parent is the editing panel,
                ' and the panel's parent is the grid. Parent.Parent therefore identifies which
                ' grid is being edited.
                If TypeOf Me.ActiveControl Is DataGridViewTextBoxEditingControl Then ' Added Condition for Bug 0000142
                    If Me.ActiveControl.Parent.Parent.Name = dgvCorpDeviz.Name Then  ' ENTER apasata in dgvCorpDeviz - adaugare corp deviz
                        ' Select() with no filter returns every row, so any candidate in the
                        ' expert list makes Enter add that resource; with an empty list, Enter
                        ' only sets _enableTimer1.
                        If _dtAdaugareExpert.Select().Length > 0 Then
                            AdaugareExpert_AdaugaResursaInDeviz()
                        Else ' Editam o celula
                            _enableTimer1 = True
                        End If
                    End If
                ElseIf Me.ActiveControl Is dgvCorpDeviz AndAlso dgvCorpDeviz.CurrentCell IsNot Nothing Then ' trece in modul editare cand apasa ENTER pe dgv
                    ' The current cell's coordinates are stored first, so the bound row is read
                    ' from the same index that the timer will later use.
                    _ColumnIndexCelulaEditata = dgvCorpDeviz.CurrentCell.ColumnIndex
                    _RowIndexCelulaEditata = dgvCorpDeviz.CurrentCell.RowIndex

                    If CType(CType(dgvCorpDeviz.Rows(_RowIndexCelulaEditata).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa = "G" Then
                        TimerSelectareCelulacorpDeviz.Enabled = True

                    End If
                ElseIf Me.ActiveControl Is dgvAdaugareExpert Then
                    AdaugareExpert_AdaugaResursaInDeviz()
                    Return True
                End If
            ' Escape is consumed only while the expert grid is visible; otherwise it passes to the
            ' base. If the article lists still have untraversed entries (ParcursAdaugare=False,
            ' ordered by PozitieParcurgere), Escape loads the next list's resources instead of
            ' closing.
            Case Keys.Escape
                If dgvAdaugareExpert.Visible = True Then
                    If _dtListeArticolAdaugareExpert.Select.Length > 0 Then
                        If _dtListeArticolAdaugareExpert.Select("ParcursAdaugare=False", "PozitieParcurgere").Length > 0 Then
                            fillDatasetAdaugareExpert_ResurseDinLista()
                        Else
                            ' Se trimite ESC in DGV Adaugare Expert
                            dgvCorpDeviz.BeginEdit(False)
                            inchideAdaugareExpert()
                            _forteazaSelectareSimbol = True
                            TimerSelectareCelulacorpDeviz.Enabled = True
                            dgvCorpDeviz.Select()
                        End If
                    Else ' Nu e nimic Selectat
                        ' Se trimite ESC in DGV Adaugare Expert
                        dgvCorpDeviz.BeginEdit(False)
                        inchideAdaugareExpert()
                        _forteazaSelectareSimbol = True
                        TimerSelectareCelulacorpDeviz.Enabled = True
                        dgvCorpDeviz.Select()

                    End If
                    Return True
                End If
            Case Keys.Down
                ' Down is consumed only when it is pressed while editing in dgvCorpDeviz and the
                ' expert grid is visible. In that case focus moves to the expert grid with its
                ' first row selected, if it has one. Otherwise the grid moves down normally.
                If TypeOf Me.ActiveControl Is DataGridViewTextBoxEditingControl Then
                    If Me.ActiveControl.Parent.Parent.Name = dgvCorpDeviz.Name Then  '  ARROW DOWN in dgvCorpDeviz - Selectare dgvAdaugareExpert
                        If dgvAdaugareExpert.Visible = True Then
                            Me.ActiveControl = tsDeviz
                            Me.ActiveControl = dgvAdaugareExpert
                            If dgvAdaugareExpert.Rows.Count <> 0 Then
                                dgvAdaugareExpert.Rows(0).Selected = True
                            End If
                            Return True
                        End If
                    End If
                End If
            ' Any other key typed while editing in the estimate grid arms the expert-add timer,
            ' and the key is not consumed, so the character still reaches the cell.
            Case Else
                If TypeOf Me.ActiveControl Is DataGridViewTextBoxEditingControl Then
                    If Me.ActiveControl.Parent.Parent.Name = dgvCorpDeviz.Name Then activeazaTimerAdaugareExpert() ' tip adaugare depinde de tastele apasate
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


#End Region

#Region "Calculare deviz"
    ''' <summary>
    ''' The Euro and Lei options are mutually exclusive. Both checked states are saved under the
    ''' settings path plus "\Optiuni Calculare", with each menu item's Text as the value name, so
    ''' renaming an item's text changes the registry value it uses.
    ''' </summary>
    Private Sub tsmiCalculeazaInEuro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCalculeazaInEuro.Click
        tsmiCalculeazaInEuro.Checked = True
        tsmiCalculeazaInLei.Checked = False
        clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInLei.Text) = tsmiCalculeazaInLei.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInEuro.Text) = tsmiCalculeazaInEuro.Checked

    End Sub
    Private Sub tsmiCalculeazaInLei_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCalculeazaInLei.Click
        tsmiCalculeazaInEuro.Checked = False
        tsmiCalculeazaInLei.Checked = True
        clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInLei.Text) = tsmiCalculeazaInLei.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInEuro.Text) = tsmiCalculeazaInEuro.Checked

    End Sub
    ''' <summary>
    ''' Cancelling the close when an item is clicked keeps the options menu open, so several options
    ''' can be toggled in one visit; other close reasons close it normally.
    ''' </summary>
    Private Sub cmsOptiuniCalculare_Closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsOptiuniCalculare.Closing
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If

    End Sub
#End Region

#Region "Actiuni in corp deviz"
    ''' <summary>
    ''' Claseaza celulele in caz ca au fost executate actiuni specifice in acest dgv
    ''' </summary>
    ''' <param name="sender">Obiectul sender</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgvCorpDeviz_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCorpDeviz.CellContentClick
        ' The bound row comes from CurrentRow, not from e.RowIndex, and its Tip is cast once to
        ' pick the resource type for the dictionary.
        Dim drCurentCorpDeviz As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
        Dim tipResursa As enum_TipResursaSelectat = CType(drCurentCorpDeviz.Tip, enum_TipResursaSelectat)

        Select Case dgvCorpDeviz.Columns(e.ColumnIndex).Name
            Case dgvCD_col_AfisDictionar.Name ' Deschide dictionar
                ' Se verifica daca simbolul articolului nu e gol
                If drCurentCorpDeviz.IsSimbolNull OrElse drCurentCorpDeviz.Simbol = "" Then
                    MessageBox.Show("Resursa selectata nu are simbol! Nu se pot gasi termeni pentru ea!")
                    Exit Sub
                End If

                Dim simbol As String = drCurentCorpDeviz.Simbol
                ' For calculated articles the type is refined by Sursa: "NC" maps to NCCalculat
                ' and anything else stays ArticolCalculat. Other types are passed to the
                ' dictionary unchanged.
                If drCurentCorpDeviz.Tip = enum_TipResursaSelectat.ArticolCalculat Then
                    tipResursa = CType(IIf(drCurentCorpDeviz.Sursa = "NC", enum_TipResursaSelectat.NCCalculat, enum_TipResursaSelectat.ArticolCalculat), enum_TipResursaSelectat)
                End If
                ' Deschide dictionarul dupa ce tipul de resursa a fost stabilit
                Dim frm As frmDictionare = frmDictionare.getInstance(simbol, tipResursa)
                frm.BringToFront()

                ' Only an OK result that has a current alias row changes DenumireAlternativa;
                ' otherwise the row keeps its alternative name.
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If frm.dgvAliasuri.CurrentRow IsNot Nothing Then
                        drCurentCorpDeviz.DenumireAlternativa = frm.dgvAliasuri.CurrentRow.Cells(frm.dgvtbc_Denumire.Name).Value.ToString
                    End If
                End If
            Case dgvCD_col_Explicitat.Name ' Bifeaza rand explicit
                ' This relies on the enum's ordering, so every value from Material through Liste
                ' inclusive is excluded. Moving or inserting enum members changes which types can
                ' be expanded.
                If drCurentCorpDeviz.Tip >= enum_TipResursaSelectat.Material AndAlso drCurentCorpDeviz.Tip <= enum_TipResursaSelectat.Liste Then
                    ' Nu se permite explicitarea acestor tipuri de resursa 
                    Exit Select
                End If
                drCurentCorpDeviz.Explicitat = Not drCurentCorpDeviz.Explicitat

            Case dgvCD_col_AfisNoteSubsol.Name ' Afiseaza nota de subsol
                Dim frm As New DevizD.frmComponenteAnexe(DevizD.frmComponenteAnexe.PaginaInitiala.NoteSubsol, True)
                ' The notes form signals that a footnote was chosen with Retry rather than OK; its
                ' details are written to the NotaSubsol column.
                If frm.ShowDialog = Windows.Forms.DialogResult.Retry Then
                    drCurentCorpDeviz("NotaSubsol") = frm.DetaliiNotaSubsolSelectata
                End If

            Case dgvCD_col_XPNDB.Name   'Expandare pentru deviz breviar
                ' This range runs through NCCalculat, which is wider than the Explicitat range, so
                ' calculated articles can be made explicit but cannot toggle XpnDB.
                If drCurentCorpDeviz.Tip >= enum_TipResursaSelectat.Material AndAlso drCurentCorpDeviz.Tip <= enum_TipResursaSelectat.NCCalculat Then
                    ' Nu se permite explicitarea acestor tipuri de resursa 
                    Exit Select
                End If
                drCurentCorpDeviz.XpnDB = Not drCurentCorpDeviz.XpnDB

            Case dgvCD_col_PastreazaPozitie.Name
                ' Only first-level rows can keep their position. This matches
                ' FormateazaColoaneEditabileTemporar, which makes Pozitie editable only at level
                ' 1.
                If drCurentCorpDeviz.Nivel <> 1 Then Exit Select
                drCurentCorpDeviz.PastreazaPozitia = Not drCurentCorpDeviz.PastreazaPozitia
        End Select
    End Sub

    Private Sub dgvCorpDeviz_RowPrePaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvCorpDeviz.RowPrePaint
        ' The row is restyled every time it is about to be painted, so its colours, font and
        ' editability always follow the current data.
        deseneazaLinie(e.RowIndex)

    End Sub

#End Region

    ''' <summary>
    ''' The row height comes from InaltimeLinie. The text colour is chosen by Tip, and rows whose
    ''' Tip is none of the listed types are styled by Sursa instead. Editability is applied last.
    ''' _lastPaintTime is stamped at both the start and the end, so the first-cell timers see
    ''' painting as still active.
    ''' </summary>
    Private Sub deseneazaLinie(ByVal indexLinie As Integer)
        _lastPaintTime = Date.Now

        'Paint Informatii cu negru
        Dim row As DataGridViewRow = dgvCorpDeviz.Rows(indexLinie)

        Dim cr As dsDeviz.corpDevizRow = CType(CType(row.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
        row.Height = cr.InaltimeLinie
        Select Case cr.Tip
            Case enum_TipResursaSelectat.Material
                row.DefaultCellStyle.ForeColor = CuloriTipResursa.Material
            Case enum_TipResursaSelectat.Manopera
                row.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera
            Case enum_TipResursaSelectat.Utilaj
                row.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj
            Case enum_TipResursaSelectat.Transport
                row.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport
            Case enum_TipResursaSelectat.Liste
                row.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste
            ' Informatii rows use the read-only background and black text, even when selected, in
            ' Courier New at the grid's font size.
            Case enum_TipResursaSelectat.Informatii
                ' randul de informatii va avea fundal diferit
                row.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                row.DefaultCellStyle.SelectionBackColor = dgvCorpDeviz.DefaultCellStyle.SelectionBackColor
                row.DefaultCellStyle.ForeColor = Color.Black
                row.DefaultCellStyle.SelectionForeColor = Color.Black
                seteazaFontLinie(row, New Font("Courier New", _
                                                     dgvCorpDeviz.DefaultCellStyle.Font.Size, _
                                                     FontStyle.Regular))
                ' This alignment is set on the column's DefaultCellStyle, not on the row, so it
                ' applies to every row in that column.
                dgvCD_col_DenumireAlternativa.DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            Case Else
                Select Case cr.Sursa
                    ' "SF" rows are bold at 1.5 times the grid's font size; for example, an 8 pt
                    ' grid font gives 12 pt. Only the alternative name cell becomes editable.
                    ' Pozitie is skipped because FormateazaColoaneEditabileTemporar sets it by
                    ' level, and all other cells become read-only.
                    Case "SF" ' Formateaza culoare si font SF
                        row.DefaultCellStyle.ForeColor = CuloriTipResursa.StadiuFizic
                        seteazaFontLinie(row, New Font(dgvCorpDeviz.DefaultCellStyle.Font.FontFamily, dgvCorpDeviz.DefaultCellStyle.Font.Size * 1.5F, FontStyle.Bold))
                        For Each cell As DataGridViewCell In row.Cells
                            Select Case cell.OwningColumn.Name
                                Case dgvCD_col_DenumireAlternativa.Name
                                    cell.Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                                    cell.Style.SelectionBackColor = cell.OwningColumn.DefaultCellStyle.SelectionBackColor
                                    cell.ReadOnly = False
                                Case dgvCD_col_Pozitie.Name

                                Case Else
                                    cell.Style.BackColor = dgvCorpDeviz.DefaultCellStyle.BackColor
                                    cell.Style.SelectionBackColor = dgvCorpDeviz.DefaultCellStyle.SelectionBackColor
                                    cell.ReadOnly = True
                            End Select

                        Next

                    Case "G"
                        row.DefaultCellStyle.ForeColor = CuloriTipResursa.ArticolGeneric
                    Case "D"
                        ' For "D" rows the colour comes from the type of the first row matching
                        ' the condition built from this row. If no row matches, the article colour
                        ' is used. If the matched type is not one of the five listed, the row
                        ' keeps its previous ForeColor.
                        Dim conditie As String = getConditieSelect_Resursa_Din_ArticolDirect(cr)
                        Dim rows() As DataRow = _dtCorpDeviz.Select(conditie)
                        If rows.Length > 0 Then
                            Dim drCorpDeviz As dsDeviz.corpDevizRow = CType(rows(0), dsDeviz.corpDevizRow)
                            Select Case CType(drCorpDeviz.Tip, enum_TipResursaSelectat)
                                Case enum_TipResursaSelectat.Material
                                    row.DefaultCellStyle.ForeColor = CuloriTipResursa.Material
                                Case enum_TipResursaSelectat.Manopera
                                    row.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera
                                Case enum_TipResursaSelectat.Utilaj
                                    row.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj
                                Case enum_TipResursaSelectat.Transport
                                    row.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport
                                Case enum_TipResursaSelectat.Liste
                                    row.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste
                            End Select
                        Else
                            row.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
                        End If

                    ' "NC" rows are bold, and bold italic when both Expandat and XpnDB are set.
                    Case "NC"
                        row.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
                        If cr.Expandat AndAlso cr.XpnDB Then
                            seteazaFontLinie(row, New Font(dgvCorpDeviz.DefaultCellStyle.Font, FontStyle.Bold Or FontStyle.Italic))
                        Else
                            seteazaFontLinie(row, New Font(dgvCorpDeviz.DefaultCellStyle.Font, FontStyle.Bold))
                        End If
                    ' "A" rows and rows with any other source are styled the same: regular, or
                    ' italic when both Expandat and XpnDB are set.
                    Case "A"
                        row.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
                        If cr.Expandat AndAlso cr.XpnDB Then
                            seteazaFontLinie(row, New Font(dgvCorpDeviz.DefaultCellStyle.Font, FontStyle.Italic))
                        Else
                            seteazaFontLinie(row, New Font(dgvCorpDeviz.DefaultCellStyle.Font, FontStyle.Regular))
                        End If
                    Case Else
                        row.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
                        If cr.Expandat AndAlso cr.XpnDB Then
                            seteazaFontLinie(row, New Font(dgvCorpDeviz.DefaultCellStyle.Font, FontStyle.Italic))
                        Else
                            seteazaFontLinie(row, New Font(dgvCorpDeviz.DefaultCellStyle.Font, FontStyle.Regular))
                        End If
                End Select
        End Select

        ' Editability is recomputed on every paint, so changes to Greutate, Sursa, Tip, Nivel or
        ' the editor type show up at the next repaint.
        FormateazaColoaneEditabileTemporar(row, cr.Sursa, cr.Tip, cr.Nivel)

        _lastPaintTime = Date.Now
    End Sub

    ''' <summary>
    ''' Keeps the row's font when it equals the new one, which is then disposed; a font that is
    ''' replaced is disposed too, so repaints leave no font handles behind.
    ''' </summary>
    Private Sub seteazaFontLinie(ByVal row As DataGridViewRow, ByVal fontNou As Font)
        Dim fontVechi As Font = row.DefaultCellStyle.Font
        ' Font.Equals compares attributes such as family, size and style. An equal new font is
        ' therefore discarded, and the row keeps the font object it already has.
        If fontNou.Equals(fontVechi) Then
            fontNou.Dispose()
        Else
            row.DefaultCellStyle.Font = fontNou
            If fontVechi IsNot Nothing Then fontVechi.Dispose()
        End If
    End Sub



#Region "Actualizeaza grid deviz de 2 ori"

    ''' <summary>
    ''' IndexDB7 and the site transport unit price become editable only when Greutate is nonzero,
    ''' tip is 0, Sursa is "A" and the editor is firma or structuri. For example, Greutate 2.5 with
    ''' those values makes them editable, while Greutate 0 makes them read-only. The
    ''' non-short-circuit And evaluates every condition.
    ''' </summary>
    Private Sub FormateazaColoaneEditabileTemporar(ByVal row As DataGridViewRow, ByVal Sursa As String, ByVal tip As Int64, ByVal nivel As Long)
        'Bug 0000105: Se coloreaza celulele in alb daca explicitarea utilajului nu este editabila
        ' 0000121: Nu se permite modificarea greutatii-utilaj la un articol dupa ce s-a stabilit Materiale suplim.
        If Optim.getDecimalValue(row.Cells(dgvCD_col_Greutate.Name).Value) <> 0 And _
                tip = 0 And Sursa = "A" And _
                (_tipEditor = enum_TipEditor.firma Or _tipEditor = enum_TipEditor.structuri) Then

            row.Cells(dgvCD_col_IndexDB7.Name).ReadOnly = False
            row.Cells(dgvCD_col_IndexDB7.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            row.Cells(dgvCD_col_PretUnitarTransportSantierGrupResursa.Name).ReadOnly = False
            row.Cells(dgvCD_col_PretUnitarTransportSantierGrupResursa.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Else
            row.Cells(dgvCD_col_IndexDB7.Name).ReadOnly = True
            row.Cells(dgvCD_col_IndexDB7.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
            row.Cells(dgvCD_col_PretUnitarTransportSantierGrupResursa.Name).ReadOnly = True
            row.Cells(dgvCD_col_PretUnitarTransportSantierGrupResursa.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        End If

        ' NumarPuncte and ValoarePunct are opened for "A" and "D" rows; rows with other sources
        ' leave these two cells as they are.
        If Sursa = "A" Or Sursa = "D" Then
            row.Cells(dgvCD_col_NumarPuncte.Name).ReadOnly = False
            row.Cells(dgvCD_col_NumarPuncte.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            row.Cells(dgvCD_col_ValoarePunct.Name).ReadOnly = False
            row.Cells(dgvCD_col_ValoarePunct.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        End If
        ' Pozitie is editable only at level 1; deeper rows take the grid's default colours and
        ' become read-only.
        Dim cell As DataGridViewCell = row.Cells(dgvCD_col_Pozitie.Name)
        If nivel = 1 Then
            cell.Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            cell.Style.SelectionBackColor = cell.OwningColumn.DefaultCellStyle.SelectionBackColor
            cell.ReadOnly = False
        Else
            cell.Style.BackColor = dgvCorpDeviz.DefaultCellStyle.BackColor
            cell.Style.SelectionBackColor = dgvCorpDeviz.DefaultCellStyle.SelectionBackColor
            cell.ReadOnly = True
        End If

    End Sub

    ''' <summary>
    ''' The tick does nothing until more than 200 ms have passed since the last row paint, so
    ''' scrolling waits for painting to settle. After that the timer disables itself, so the work
    ''' runs once per arming.
    ''' </summary>
    Private Sub TimerSetarePrimaCelulaVizibila_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSetarePrimaCelulaVizibila.Tick
        Dim ss As TimeSpan = Date.Now.Subtract(_lastPaintTime)
        If ss.TotalMilliseconds <= 200 Then

            Exit Sub
        End If
        TimerSetarePrimaCelulaVizibila.Enabled = False
        ' A column index of 0 means none has been recorded yet, so the first displayed column is
        ' captured. The Try ignores the case where no cell is displayed and FirstDisplayedCell is
        ' Nothing.
        If _columnIndexPrimaCelulaVizibila_Fill = 0 Then
            Try
                _columnIndexPrimaCelulaVizibila_Fill = dgvCorpDeviz.FirstDisplayedCell.ColumnIndex
            Catch
            End Try
        End If

        If dgvCorpDeviz.RowCount > 0 Then
            ' A row index of -1 means no row has been recorded, so the first row is used. Setting
            ' FirstDisplayedCell can still throw for an index that is out of range, and that error
            ' is ignored.
            If _rowIndexPrimaCelulaVizibila_Fill = -1 Then
                _rowIndexPrimaCelulaVizibila_Fill = 0
            End If

            Try
                dgvCorpDeviz.FirstDisplayedCell = dgvCorpDeviz.Rows(_rowIndexPrimaCelulaVizibila_Fill).Cells(_columnIndexPrimaCelulaVizibila_Fill)
            Catch
            End Try
            ' The time the first cell was set is recorded so the reset timer can detect paints
            ' that happen after this scroll.
            _lastSetFDCTime = Now
        End If
        deschideAdaugareExpert()
        TimerResetarePrimaCelulaVizibila.Enabled = True

    End Sub
    ''' <summary>
    ''' A paint that comes after the first cell was set, but within the reset timer's interval,
    ''' re-arms the setting timer so the position is applied again. For example, with a 500 ms
    ''' interval, a paint 120 ms after the set re-arms it; a paint before the set gives a negative
    ''' span and does nothing.
    ''' </summary>
    Private Sub TimerResetarePrimaCelulaVizibila_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerResetarePrimaCelulaVizibila.Tick
        TimerResetarePrimaCelulaVizibila.Enabled = False
        Dim ss As TimeSpan = _lastPaintTime.Subtract(_lastSetFDCTime)
        If ss.TotalMilliseconds < TimerResetarePrimaCelulaVizibila.Interval AndAlso ss.TotalMilliseconds > 0 Then
            TimerSetarePrimaCelulaVizibila.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' A one-shot timer sets up the editor. When _deschidereNCS is set, it runs the two supplement
    ''' handlers in that order. The Finally closes the splash screen even if setup throws.
    ''' </summary>
    Private Sub TimerEditorDecont_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEditorDecont.Tick
        TimerEditorDecont.Enabled = False
        Try
            mySetupEditor(True)
            If _deschidereNCS Then
                tsbSuplimentat_Click(sender, e)
                tsbSuplimentat_FillCD_Click(sender, e)
            End If
        Finally
            _splashScreen.Close()
        End Try

    End Sub

#End Region

#Region "Actualizare Specifica Decont"

    ''' <summary>
    ''' One handler serves three percentage items. The Tag of the clicked item names the column to
    ''' write, and each selected row gets Ofertat × percent / 100; for example, Ofertat 40 at 25%
    ''' gives 10. The dialog is given the bounds 0 and 100000.
    ''' </summary>
    Private Sub tsmiRealizatProcentual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntProcentual.Click, tsmiRealizatProcentual.Click, tsmiSuplimentatProcentual.Click
        Dim msc As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.procent, "Procent", "Introduceti procentul", "%", 0, 100000)
        If msc.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim valoare As Decimal = msc.Suma
            For Each dr As dsDeviz.corpDevizRow In getCeluleSelectateDataSourceName(CType(sender, ToolStripMenuItem).Tag.ToString)
                Dim Ofertat As Decimal = Optim.getDecimalValue(dr("Ofertat"))
                dr(CType(sender, ToolStripMenuItem).Tag.ToString) = Ofertat * valoare / 100
            Next
        End If


    End Sub
    ''' <summary>
    ''' The same entered quantity is written into the tagged column of every selected row.
    ''' </summary>
    Private Sub tsmiRenuntPartial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntPartial.Click, tsmiSuplimentatPartial.Click, tsmiRealizatPartial.Click
        Dim msc As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Cantitate", "Introduceti Cantitatea", "")
        If msc.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim valoare As Decimal = msc.Suma
            For Each dr As dsDeviz.corpDevizRow In getCeluleSelectateDataSourceName(CType(sender, ToolStripMenuItem).Tag.ToString)
                dr(CType(sender, ToolStripMenuItem).Tag.ToString) = valoare
            Next
        End If
    End Sub
    ''' <summary>
    ''' Rest is added to the tagged column's current value; for example, a current value of 3 with
    ''' Rest 2 becomes 5.
    ''' </summary>
    Private Sub tsmiRenuntRest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntRest.Click, tsmiRealizatRest.Click
        For Each dr As dsDeviz.corpDevizRow In getCeluleSelectateDataSourceName(CType(sender, ToolStripMenuItem).Tag.ToString)
            Dim rest As Decimal = Optim.getDecimalValue(dr("Rest"))
            dr(CType(sender, ToolStripMenuItem).Tag.ToString) = Optim.getDecimalValue(dr(CType(sender, ToolStripMenuItem).Tag.ToString)) + rest
        Next
    End Sub

    ''' <summary>
    ''' The tagged column is set equal to Ofertat, the offered quantity.
    ''' </summary>
    Private Sub tsmiRenuntComplet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntComplet.Click, tsmiRealizatComplet.Click
        For Each dr As dsDeviz.corpDevizRow In getCeluleSelectateDataSourceName(CType(sender, ToolStripMenuItem).Tag.ToString)
            Dim val As Decimal = Optim.getDecimalValue(dr("Ofertat"))
            dr(CType(sender, ToolStripMenuItem).Tag.ToString) = val
        Next
    End Sub

    ''' <summary>
    ''' The tagged column is set to 0 on every selected row.
    ''' </summary>
    Private Sub tsmiRenuntDeloc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntDeloc.Click, tsmiRealizatDeloc.Click
        For Each dr As dsDeviz.corpDevizRow In getCeluleSelectateDataSourceName(CType(sender, ToolStripMenuItem).Tag.ToString)
            dr(CType(sender, ToolStripMenuItem).Tag.ToString) = 0
        Next
    End Sub

    ''' <summary>
    ''' The current rows are recorded for undo before the properties dialog opens. The dialog's
    ''' result is not checked, so the save flag and the undo point are always set. Only a Euro
    ''' settlement copies the exchange rate and its date back and reruns the rate-change handler.
    ''' </summary>
    Private Sub btnActualizareParametriDecont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizareParametriDecont.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        Dim frmProprietatiDecont As New frmProprietatiDecont(_codDecont, _codDeviz, _EdDevizDataBaseConnectionString, False)

        frmProprietatiDecont.ShowDialog()

        ' refresh date Parametrii
        Select Case _tipDecont
            Case enum_tipDecont.Euro
                Me.txtActualizareEuroCursDecont.Valoare = frmProprietatiDecont.txtCursDecont.Valoare
                Me.dtpActualizareEuroDataCursDecont.Value = frmProprietatiDecont.dtpCursDecont.Value
                txtActualizareEuro_ValoareModificata(sender, e)
        End Select

        SetSaveRequired = True
        addUndoPoint("Actualiazre parametri decont")
    End Sub


    ''' <summary>
    ''' The parent settlement menu is enabled whenever at least one of its three quantity items is
    ''' enabled.
    ''' </summary>
    Private Sub tsmiCntRealizatRenuntatSuplimentat_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCntRealizat.EnabledChanged, tsmiRenuntArticol.EnabledChanged, CantitateSuplimentataToolStripMenuItem.EnabledChanged
        tsmiSetareCantitateDecont.Enabled = tsmiRenuntArticol.Enabled Or tsmiCntRealizat.Enabled Or CantitateSuplimentataToolStripMenuItem.Enabled
    End Sub


#End Region

End Class
