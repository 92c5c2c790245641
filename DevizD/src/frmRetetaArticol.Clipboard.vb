' Handles the recipe editor's grid operations: cut, copy and paste of selected resource rows,
' toolbar shortcuts, a bar chart of the quantity columns, saving and recalculation, and adding,
' reinitialising or removing variants. Cut and copy fill the shared ClipboardComponents singleton.
' A cut also stores this form in AdditionalInfo, so that the form that pastes can delete the rows
' from the form they came from. The comma-and-space list in _coduriVariante, the _dtReteta and
' _dtVariante tables and the header colour of each variant column are the shared state that ties
' the variant methods together.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dbUtil
Imports DevizD.clsPM
Imports Garneto.ClipboardValues
Imports GarneTo.CommonControlsSharp
Imports GarneTo.DataSources

Partial Public Class frmRetetaArticol
    Inherits System.Windows.Forms.Form

#Region "Enum si parametri"
#End Region

#Region "Membri si proprietati private"
#End Region

#Region "Proprietati private reprezentand controale"
#End Region

#Region "Meniu contextual si comenzile similare"

    ''' <summary>
    ''' Always clears the shared clipboard and disables paste everywhere first, so a failed or empty
    ''' copy never leaves an older selection available to paste.
    ''' </summary>
    Private Sub addToClipboard(ByVal cuStergereOrig As Boolean)
        Dim clipboard As ClipboardComponents = ClipboardComponents.getClipboard
        clipboard.clearClipboard()
        clsCopyPaste.disableAllPaste()

        ' Only a cut records the source form. pasteFromClipboard later casts AdditionalInfo back
        ' to frmRetetaArticol to delete the pasted positions there.
        If cuStergereOrig Then
            clipboard.TipCopiere = ConstanteClipboardValues.TipCopiere.Cut
            clipboard.AdditionalInfo = Me
        Else
            clipboard.TipCopiere = ConstanteClipboardValues.TipCopiere.Copy
        End If

        For Each dgvr As DataGridViewRow In utilControale.randuriCuSelectie(dgvReteta)
            Dim dr As DataRow = CType(dgvr.DataBoundItem, DataRowView).Row

            ' Rows whose Tip equals valoareDefaultGreutateOre are never put on the clipboard.
            If Optim.getIntegerValue(dr("Tip")) = valoareDefaultGreutateOre Then Continue For

            ' The item type depends on the editor source. Paste later enumerates the items as that
            ' same type, so the form that copies and the form that pastes must share a source.
            Select Case _SursaEditorReteta
                Case TipSursaEditorReteta.Deviz
                    With clipboard
                        .Add(New ArticolDevizClipboardItem(_codDeviz, _
                                                           CType(dr("Tip"), enum_TipResursaSelectat), _
                                                           _pozitieInDeviz, _
                                                           _codGrupResursa, _
                                                           0, _
                                                           Optim.getLongValue(dr("codResursa")), _
                                                           0, _
                                                           0, "R"))
                        .SursaCopiere = ConstanteClipboardValues.SursaResursaCopiata.Deviz
                    End With

                Case TipSursaEditorReteta.Indicatoare
                    Dim ialreia As New ArticolResursaSursaClipboardItem(CType(dr("Tip"), enum_TipResursaSelectat), Optim.getLongValue(dr("codResursa")), 0)
                    ' Only Indicatoare items get their grid position here. Paste concatenates
                    ' these positions into the deletion list used for a cut.
                    CType(ialreia, clipboardItem).Pozitie = CLng(dr("Pozitie"))
                    clipboard.Add(ialreia)
                    clipboard.SursaCopiere = ConstanteClipboardValues.SursaResursaCopiata.Indicatoare
            End Select
        Next

        ' Paste is enabled only when at least one row survived the filter above, and only for the
        ' PozitieDeviz source.
        If clipboard.items.Count <> 0 Then
            clsCopyPaste.enablePasteBySource(ConstanteClipboardValues.SursaResursaCopiata.PozitieDeviz)
        End If

        ' Marks every row of _dtReteta as unchanged after the copy.
        _dtReteta.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Adds each clipboard item to this recipe, then on a cut deletes the same positions from the
    ''' source form. The positions are accumulated as ", 3, 7" for positions 3 and 7, keeping the
    ''' leading separator.
    ''' </summary>
    Private Sub pasteFromClipboard()
        Dim clipboard As ClipboardComponents = ClipboardComponents.getClipboard

        Dim stergereSql As String = String.Empty
        Select Case _SursaEditorReteta
            Case TipSursaEditorReteta.Deviz
                ' For Each casts each item to ArticolDevizClipboardItem, so an item of another
                ' type raises InvalidCastException partway through and leaves the earlier rows
                ' already added.
                For Each cvi As ArticolDevizClipboardItem In clipboard.items
                    adaugareInReteta(cvi.cantitate, cvi.codResursa, cvi.tipResursa)
                    stergereSql = stergereSql & ", " & CStr(CType(cvi, clipboardItem).Pozitie)
                Next
            Case TipSursaEditorReteta.Indicatoare
                For Each cvi As ArticolResursaSursaClipboardItem In clipboard.items
                    adaugareInReteta(cvi.cantitate, cvi.codResursa, cvi.tipResursa)
                    stergereSql = stergereSql & ", " & CStr(CType(cvi, clipboardItem).Pozitie)
                Next
        End Select

        ' Deletion runs after all additions, on the form that did the cut. When cutting and
        ' pasting happen in the same form, that is this form.
        If clipboard.TipCopiere = ConstanteClipboardValues.TipCopiere.Cut Then
            Dim originalObject As frmRetetaArticol = CType(clipboard.AdditionalInfo, frmRetetaArticol)
            originalObject.stergereResurse(stergereSql, False)
        End If

        ' Paste is turned off on this form after one use.
        EnablePaste = False
    End Sub

    Public Sub tsmiCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCut.Click, CutToolStripMenuItem.Click
        addToClipboard(True)
        ' A cut changes the grid, so the form is marked as having unsaved changes. A copy does not
        ' set this flag.
        AmCeSalva = True
    End Sub

    Public Sub tsmiCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCopy.Click, CopyToolStripMenuItem.Click
        addToClipboard(False)
    End Sub

    Public Sub tsmiPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPaste.Click, PasteToolStripMenuItem.Click
        pasteFromClipboard()
        AmCeSalva = True
    End Sub


    Private Sub tsbtnCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnCut.Click
        ' Each toolbar button forwards to its menu handler only when the menu item is enabled, so
        ' the menu items' Enabled state governs both entry points.
        If tsmiCut.Enabled Then tsmiCut_Click(sender, New EventArgs)
    End Sub

    Private Sub tsbtnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnCopy.Click
        If tsmiCopy.Enabled Then tsmiCopy_Click(sender, New EventArgs)
    End Sub

    Private Sub tsbtnPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnPaste.Click
        If tsmiPaste.Enabled Then tsmiPaste_Click(sender, New EventArgs)
    End Sub

    Private Sub tsbtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnDelete.Click
        If tsmiStergere.Enabled Then tsmiStergere_Click(sender, New EventArgs)
    End Sub

    Private Sub tsbtnCopyToClipboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnCopyToClipboard.Click
        ' Uses the Windows system clipboard with the grid's selected cells, independently of the
        ' internal ClipboardComponents used by cut and paste.
        System.Windows.Forms.Clipboard.SetDataObject(dgvReteta.GetClipboardContent)
    End Sub

    Private Sub tsbtnSus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSus.Click
        mutareSusJos(enum_MutarePozitie.Sus)
    End Sub

    Private Sub tsbtnJos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnJos.Click
        mutareSusJos(enum_MutarePozitie.Jos)
    End Sub

#End Region

#Region "Alte functionalitati"

    Private Sub tsbRecalculare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRecalculare.Click
        ' The recalculation needs saved articles, so declining the prompt does nothing.
        If MessageBox.Show("Este necesara salvarea articolelor. Continuati?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
            ' The wait cursor stays on until calculator raises CalculareTerminata, whose handler
            ' restores it.
            Me.Cursor = Cursors.WaitCursor
            salvare(False)
            calculator.CalculareValoareEstimataNorme(_coduriVariante, False, False)
        End If
    End Sub

    Private Sub calculator_CalculareTerminata() Handles calculator.CalculareTerminata
        ' Recomputes the derived values in _dtReteta from the finished calculation before telling
        ' the user it succeeded.
        calculareGreutateOreValoare(_dtReteta)
        MessageBox.Show("Recalculare terminata cu succes", "Recalculare", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tsbSalvare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalvare.Click
        ' EndEdit commits a cell still being edited, so its value counts towards the
        ' modified-variant detection and the save.
        dgvReteta.EndEdit()
        Dim coduriVariante As String = coduriVarianteModificate

        ' For Indicatoare a save happens only when at least one variant column header is marked
        ' edited. A Deviz source always saves.
        If Not String.IsNullOrEmpty(coduriVariante) Or _SursaEditorReteta = TipSursaEditorReteta.Deviz Then
            salvare(coduriVariante)
        End If
    End Sub

    Private Sub tsbSalvareCa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalvareCa.Click
        dgvReteta.EndEdit()
        salvareCa()
    End Sub

    Private Sub tsbShowNorme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbShowNorme.Click
        VizibilVariante = Not VizibilVariante
    End Sub

    Private Sub tsbShowGrafic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbShowGrafic.Click
        VizibilGrafic = Not VizibilGrafic
    End Sub

    Private Sub dgvReteta_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvReteta.SelectionChanged
        If Not cpGrafic.Collapsed AndAlso dgvReteta.RowCount > 0 Then
            setGrafic(utilControale.randuriCuSelectie(dgvReteta))
        End If
    End Sub

    ''' <summary>
    ''' Draws one bar per visible quantity column, each occupying one day on the X axis starting
    ''' today. The bar height is the sum of that column over the selected rows.
    ''' </summary>
    Private Sub setGrafic(ByRef dgvrs As System.Collections.Generic.List(Of DataGridViewRow))
        Chart1.Series.Values.Clear()
        Dim i As Integer = 0
        Dim _data As Date = Today
        Dim data As Date = _data

        Dim maxim As Single, minim As Single
        maxim = 0
        minim = 0

        For Each _col As DataGridViewColumn In dgvReteta.Columns
            ' The ToLower call makes the prefix test independent of the column name's case.
            If _col.Name.ToLower.StartsWith("cantitate") AndAlso _col.Visible Then
                Dim suma As Decimal = 0

                For Each dgvr As DataGridViewRow In dgvrs
                    Try
                        ' Cells that cannot convert to Decimal, such as DBNull, throw
                        ' InvalidCastException and are simply left out of the sum.
                        suma = suma + CType(dgvr.Cells(_col.Name).Value, Decimal)
                    Catch ex As System.InvalidCastException
                    End Try
                Next

                maxim = Math.Max(maxim, Convert.ToSingle(suma))
                ' Both bounds start at 0, so minim only drops for a negative sum and maxim only
                ' rises for a positive one.
                minim = Math.Min(minim, Convert.ToSingle(suma))

                ' Each bar uses four points, one hour inside each edge of its day slot, at heights
                ' suma and 0. With two columns summing to 10 and 4, the bars sit on today and
                ' tomorrow and the X axis spans two days.
                Chart1.Series.Values.Add(New CristiPotlog.ChartControl.ChartSeriesValue(data.AddHours(1), suma))
                Chart1.Series.Values.Add(New CristiPotlog.ChartControl.ChartSeriesValue(data.AddHours(1), 0))
                Chart1.Series.Values.Add(New CristiPotlog.ChartControl.ChartSeriesValue(data.AddDays(1).AddHours(-1), 0))
                Chart1.Series.Values.Add(New CristiPotlog.ChartControl.ChartSeriesValue(data.AddDays(1).AddHours(-1), suma))

                data = data.AddDays(1)
                i += 1
            End If
        Next

        Chart1.Title.PozY = Chart1.Height - 30

        setScale()
        Chart1.XAxis.Scale.AutoScale = True
        Chart1.XAxis.Scale.Minimum = _data
        Chart1.XAxis.Scale.Maximum = _data.AddDays(i)
        Chart1.XAxis.Scale.MajorUnit = 1

        ' With maxim 10 the Y axis gets a major unit of Ceiling(10/5) = 2 and a minor unit of
        ' Floor(10/20) = 0.
        Chart1.YAxis.Scale.Minimum = Math.Floor(minim)
        Chart1.YAxis.Scale.Maximum = maxim
        Chart1.YAxis.Scale.MajorUnit = Math.Ceiling(maxim / 5)
        Chart1.YAxis.Scale.MinorUnit = Math.Floor(maxim / 20)
        Chart1.Invalidate()
    End Sub

    Private Sub setScale()
        With Chart1.XAxis
            ' The scale factor changes only when zoom() returns a positive width. Otherwise the
            ' previous factor remains.
            If zoom() > 0 Then .Scale.ScaleFactor = Math.Round(zoom()) / 865000000000
        End With
    End Sub

    Private Sub dgvReteta_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        ' Keeps the chart aligned with the grid columns after a width change.
        repozitionareChart()
    End Sub

    Private Sub dgvReteta_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles dgvReteta.Scroll
        If (e.ScrollOrientation = ScrollOrientation.HorizontalScroll) Then
            ' Shifts the chart left by the horizontal scroll offset, measured from InitialStanga,
            ' so the bars stay under their columns as the grid scrolls.
            Chart1.Left = InitialStanga - e.NewValue
        End If
    End Sub

    Private Sub tsCmbZoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsCmbZoom.SelectedIndexChanged
        ' Resizing happens only when variants are loaded. Every quantity column gets the same zoom
        ' width, and the chart scale is refreshed to match.
        If _dtVariante.Rows.Count > 0 AndAlso _dtVariante.Columns.Count > 0 Then
            For Each _col As DataGridViewColumn In dgvReteta.Columns
                If _col.Name.ToLower.StartsWith("cantitate") Then
                    Dim iZoom As Integer = zoom()
                    If iZoom > 0 Then
                        _col.Width = zoom()
                        setScale()
                    End If
                End If
            Next
        End If
    End Sub

#End Region

#Region "Selectie Indicatoare"
    ''' <summary>
    ''' An empty code list returns at once. Otherwise the codes are split on commas, and each piece
    ''' must convert to Int64 or the loop throws.
    ''' </summary>
    Public Sub addNorma(ByVal coduriVarianta As String)
        If coduriVarianta.Length <= 0 Then
            Exit Sub
        End If

        ' Pending edits must be saved before variants are added. Declining the prompt cancels the
        ' whole addition.
        If randuriVarianteModificate.Count > 0 AndAlso SalvareEnabled Then
            If MessageBox.Show("Inainte de adaugarea de noi articole la editor trebuie salvate modificarile anterioare. Continuati?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = System.Windows.Forms.DialogResult.Yes Then
                salvare(False)
            Else
                Exit Sub
            End If
        End If

        Dim nrVariante As Int64 = 0
        Dim esteEditabila As Boolean = True
        Dim permiteEditareNorme As Boolean = Utilizatori.PermiteEditareaNormelorRepublicane

        For Each varianta As Int64 In coduriVarianta.Split(",")
            ' Wrapping both sides in separators matches whole codes only. With a list of "12,
            ' 345", the test for code 34 looks for ", 34," in ", 12, 345," and fails.
            If Not (", " & coduriVariante & ",").Contains(", " & varianta & ",") Then
                _coduriVariante = _coduriVariante & ", " & varianta
            Else
                nrVariante += 1
            End If

            ' Without the permission from Utilizatori, any code below 50000000 in this call
            ' disables saving. The flag reflects only the codes passed in this call.
            If Not permiteEditareNorme AndAlso varianta < 50000000 Then
                esteEditabila = False
            End If
        Next

        SalvareEnabled = esteEditabila
        Optim.stergeVirgulaInitiala(_coduriVariante)

        ' Rebuilds the editor from the updated variant list before reporting how many codes were
        ' already present.
        MySetup()

        If nrVariante > 0 Then
            Dim mesaj As String = "Un numar de " & nrVariante & " variante existau anterior in editor"
            MessageBoxCheckReference.Show(SetAplVolatile.editRetetaNormaExistenta.bifat, SetAplVolatile.editRetetaNormaExistenta.rezultat, _
                              "NU ma mai avertiza", mesaj, "Informatie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub tsmiAdaugareNorme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNormaVar.Click
        frmIndSelVar = frmIndicatoare.getInstanceSelectVar(codCapitolOrigine)
        ' Only an OK result adds variants. Cancel, Abort and Retry close the selector without
        ' changes.
        Select Case frmIndSelVar.ShowDialog()
            Case Windows.Forms.DialogResult.OK
                frmIndSelVar_AdaugareSolicitata()
            Case Windows.Forms.DialogResult.Cancel
            Case Windows.Forms.DialogResult.Abort
            Case Windows.Forms.DialogResult.Retry
        End Select
    End Sub

    ''' <summary>
    ''' Also wired to the selector's AdaugareSolicitata event, so variants can be added without the
    ''' dialog closing with OK.
    ''' </summary>
    Private Sub frmIndSelVar_AdaugareSolicitata() Handles frmIndSelVar.AdaugareSolicitata
        addNorma(frmIndSelVar.getCoduriVariante)

        repozitionareChart()
    End Sub

#End Region

#Region "Reinitializare / Stergere norme"

    Private Sub tsmiReinitializare1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiReinitializareVar.Click
        reinitializareVarianta(coduriVarianteSelectate)
    End Sub

    Private Sub reinitializareVarianta(ByVal coduriVarianteReale As String)
        Me.Cursor = Cursors.WaitCursor
        ' Each comma-separated piece is converted to Int64 and handed to the per-variant overload.
        ' A non-numeric piece throws.
        For Each strVar As Int64 In coduriVarianteReale.Split(",")
            reinitializareVarianta(strVar)
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Restores one variant's quantity column from a freshly filled full recipe. Both tables must
    ''' contain the column "Cantitate" plus the code. A Deviz source is left unchanged.
    ''' </summary>
    Private Sub reinitializareVarianta(ByVal codVarianta As Int64)
        Dim dtred As New DataTable

        Select Case _SursaEditorReteta
            Case TipSursaEditorReteta.Indicatoare
                FillRetetaFull(dtred)
                For Each dr As DataRow In dtred.Select(String.Empty, "codResursa") 'Parcurg tot ce au retetele de varianta de reinitializat
                    Dim rowExistaInVar As Boolean = False
                    Dim valoareCant As Object
                    If IsDBNull(dr("Cantitate" & codVarianta)) Then
                        valoareCant = DBNull.Value
                    Else
                        valoareCant = dr("Cantitate" & codVarianta)
                    End If

                    ' Every editor row with the same codResursa receives the stored quantity,
                    ' including DBNull.
                    For Each dr2 As DataRow In _dtReteta.Select("codResursa = " & dr("codResursa").ToString)
                        dr2("Cantitate" & codVarianta) = valoareCant
                        rowExistaInVar = True
                    Next

                    ' A resource missing from the editor is added only if its quantity is a
                    ' number. DBNull turns into an empty string here, so null quantities are
                    ' never added.
                    If Not rowExistaInVar AndAlso Validare.isDecimal(valoareCant.ToString) = Validare.RaspunsNumeric.DaIntreg Then
                        adaugareInReteta(CDec(valoareCant), CLng(dr("codResursa")), CLng(dr("Tip")))
                    End If
                Next

                ' Editor rows whose resource is absent from the refreshed recipe lose their
                ' quantity for this variant. Rows already present are not removed.
                For Each drRetetaD As DataRow In _dtReteta.Select()
                    If dtred.Select("codResursa = " & drRetetaD("codResursa").ToString).Length = 0 Then
                        drRetetaD("Cantitate" & codVarianta) = DBNull.Value
                    End If
                Next

                ' Clears the modified mark, so the variant no longer counts as edited for saving.
                VariantaModificata(codVarianta) = False
            Case TipSursaEditorReteta.Deviz
        End Select
    End Sub

    Private Sub tsmiEliminareNorma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiEliminareNormaVar.Click
        eliminareNorma(coduriVarianteSelectate)
    End Sub

    Private Sub eliminareNorma(ByVal coduriVarianteReale As String)
        ' The temporary leading ", " gives every code, including the first, the same ", code,"
        ' shape for the replacement below.
        _coduriVariante = ", " & _coduriVariante
        For Each codVarianta As Int64 In coduriVarianteReale.Split(",")

            For Each dr As DataRow In _dtVariante.Rows
                ' Removes only the first matching variant row. Exiting right away also stops the
                ' enumeration after the collection has changed.
                If CType(dr("codVarianta"), String) = CStr(codVarianta) Then
                    _dtVariante.Rows.Remove(dr)
                    Exit For
                End If
            Next

            If _dtReteta.Columns.Contains(getNumeColoana(codVarianta)) Then
                _dtReteta.Columns.Remove(getNumeColoana(codVarianta))
            End If

            ' For example, removing 34 from ", 12, 34, 56" turns ", 12, 34, 56," into ", 12, 56,"
            ' and then ", 12, 56". Removing the last code leaves an empty string.
            _coduriVariante = (_coduriVariante & ",").Replace(", " & codVarianta & ",", ",").TrimEnd(","c)
        Next

        ' Strips the temporary separator once all codes are processed.
        If _coduriVariante.StartsWith(", ") Then _coduriVariante = _coduriVariante.Remove(0, 2)

        SalvareEnabled = PermitEditareNormeEditor()
    End Sub

#End Region

#Region "Evidentiere modificari"

    ''' <summary>
    ''' A header back colour equal to this value is what marks a variant column as modified.
    ''' </summary>
    Private ReadOnly Property culoareEditat() As Color
        Get
            Return Color.LightCoral
        End Get
    End Property

    ''' <summary>
    ''' Read from the control's current style each time, so it follows any style change.
    ''' </summary>
    Private ReadOnly Property culoareHeaderNeeditat() As Color
        Get
            Return dgvReteta.TopLeftHeaderCell.Style.BackColor
        End Get
    End Property

    Private ReadOnly Property culoareTextNeeditat() As Color
        Get
            Return dgvVarianteVizibile.DefaultCellStyle.ForeColor
        End Get
    End Property

    ''' <summary>
    ''' Collects the codes of variant columns, recognised by prefixColoana, whose header carries the
    ''' edited colour. The colour is the only record of modification that this file consults.
    ''' </summary>
    Private ReadOnly Property randuriVarianteModificate() As List(Of Int64)
        Get
            Dim lista As New List(Of Int64)
            For Each _col As DataGridViewColumn In dgvReteta.Columns
                If _col.Name.StartsWith(prefixColoana) AndAlso _col.HeaderCell.Style.BackColor = culoareEditat Then
                    lista.Add(Optim.getLongValue(getCodVarianta(_col.Name), 0))
                End If
            Next
            Return lista
        End Get
    End Property

    ''' <summary>
    ''' Joins the modified codes as "12, 34". An empty list gives an empty string, which blocks
    ''' saving for Indicatoare in tsbSalvare_Click.
    ''' </summary>
    Private ReadOnly Property coduriVarianteModificate() As String
        Get
            Dim rezultat As String = String.Empty
            For Each cod As Int64 In randuriVarianteModificate
                rezultat = rezultat & ", " & cod
            Next
            If rezultat.Length > 0 Then
                rezultat = rezultat.Remove(0, 2)
            End If
            Return rezultat
        End Get
    End Property

#End Region

End Class
