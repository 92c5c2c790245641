' Partial code of the recipe editor form: it colours and styles the dgvReteta grid, picks context
' menus, checks quantity edits, and adds, replaces, changes and deletes resources. An addition
' starts in deschidereFormAdaugare, which opens frmAddArtNew with a reference back to this form.
' The selection is then handed to adaugareInReteta, which runs these steps in order: pick a free
' Pozitie slot, shift the later rows, copy a catalog item if needed, query the new row straight
' into _dtReteta, recompute totals, then mark the variants modified. _SursaEditorReteta
' (Indicatoare or Deviz) decides which quantity columns are produced and which tables are updated.
' AmCeSalva records unsaved changes, and _selectatDgvResurse records whether the grid has focus.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Partial Public Class frmRetetaArticol
    Inherits System.Windows.Forms.Form

#Region " Proprietati "


#End Region

#Region " Controale "

#End Region

#Region " Gridd - Pictograme tip m/lm/m2 ... "

    ''' <summary>
    ''' Called from every grid Paint, so rows added or moved since the last paint get their style
    ''' before they are drawn.
    ''' </summary>
    Private Sub PaintGridd()
        For Each r As DataGridViewRow In dgvReteta.Rows
            ' The Tip cell holds the resource kind; each known kind gets the foreground colour
            ' from CuloriTipResursa.
            Select Case CType(r.Cells("tip").Value, enum_TipResursaSelectat)
                Case enum_TipResursaSelectat.Material
                    r.DefaultCellStyle.ForeColor = CuloriTipResursa.Material
                Case enum_TipResursaSelectat.Manopera
                    r.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera
                Case enum_TipResursaSelectat.Utilaj
                    r.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj
                Case enum_TipResursaSelectat.Transport
                    r.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport
                Case enum_TipResursaSelectat.ListaResurse
                    r.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste
                ' Any other Tip value marks a non-resource row: it is made bold and read-only so
                ' it cannot be edited.
                Case Else
                    ' The bold check stops a new Font being created for the same row on every
                    ' repaint.
                    If r.DefaultCellStyle.Font Is Nothing OrElse Not r.DefaultCellStyle.Font.Bold Then
                        Dim f As Font = r.DataGridView.DefaultCellStyle.Font
                        r.DefaultCellStyle.Font = New Font(f.Name, f.Size, FontStyle.Bold)
                    End If
                    r.ReadOnly = True
            End Select
        Next
    End Sub

#End Region

#Region " Meniuri - Simbol/Denumire "

    Private Sub tsmiSimbolDenumire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSimbol.Click, tsmiDenumire.Click, tsmiUM.Click
        FormatareGridd()
    End Sub

#End Region

#Region " Meniuri - Afisare elem. virtuale "

    Private Sub tsmiAfisVarViz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAfisVarViz.Click
        VizibilVariante = Not VizibilVariante
    End Sub

#End Region

#Region " Meniuri - Grafic consumuri "

    Private Sub tsmiGraficConsumuri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGraficConsumuri.Click
        VizibilGrafic = Not VizibilGrafic
    End Sub

#End Region

#Region " Checkbox "

    ''' <summary>
    ''' The panel's visibility follows its collapsed state, so collapsing it hides it entirely.
    ''' </summary>
    Private Sub ColapPanel1_CollapsedChanged() Handles cpGrafic.CollapsedChanged
        cpGrafic.Visible = Not cpGrafic.Collapsed
    End Sub

#End Region

#Region " Evenimente dgv "

    ''' <summary>
    ''' Because a handler is attached, the grid does not show its default data-error dialog; bad
    ''' values are dropped without a message.
    ''' </summary>
    Private Sub dgvReteta_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvReteta.DataError

    End Sub

    ''' <summary>
    ''' utilControale.DataGridViewClicDreapta runs first; then the context menu is chosen from where
    ''' the press landed.
    ''' </summary>
    Private Sub dgvReteta_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvReteta.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)

        ' A press on a column header gets the column menu (cmsColoane); any other spot, empty area
        ' included, gets the row menu (cmsGrid).
        Dim hti As DataGridView.HitTestInfo = dgvReteta.HitTest(e.X, e.Y)
        Select Case hti.Type
            Case DataGridViewHitTestType.ColumnHeader
                dgvReteta.ContextMenuStrip = cmsColoane
            Case Else
                dgvReteta.ContextMenuStrip = cmsGrid
        End Select
    End Sub

    Private Sub dgvReteta_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvReteta.CellValidating
        ' Only columns whose bound property name contains "cantitate" in any letter case are
        ' checked; other columns pass unchecked.
        If dgvReteta.Columns(e.ColumnIndex).DataPropertyName.ToLower.Contains("cantitate") Then
            Dim valOr = dgvReteta.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            Dim val As String = e.FormattedValue.ToString()
            ' An empty value is allowed and kept; only non-empty text is tested.
            If val.Length > 0 Then
                If Not IsNumeric(val) Then
                    MessageBox.Show("Introduceti valori numerice")
                    dgvReteta.CancelEdit()
                    e.Cancel = True
                ElseIf CDec(val) = 0 Then
                    ' A zero quantity is stored as DBNull in _dtReteta. Pozitie is the key that
                    ' finds the bound row, so Pozitie must be unique in the table.
                    Dim pozitie As Long = getLongValue(dgvReteta("pozitie", e.RowIndex).Value)
                    Dim coloanaMod As String = dgvReteta.Columns(CType(sender, DataGridView).CurrentCell.ColumnIndex).DataPropertyName
                    ' The write is skipped when either the Pozitie column or the edited column is
                    ' missing from _dtReteta, so a grid-only column is never written.
                    If _dtReteta.Columns.IndexOf("Pozitie") > -1 AndAlso _
                            _dtReteta.Columns.IndexOf(coloanaMod) > -1 Then
                        _dtReteta.Select("Pozitie=" & pozitie)(0)(coloanaMod) = System.Convert.DBNull
                    End If
                End If
            End If

            ' This line runs on every validation of a quantity column, even a rejected or
            ' unchanged one, so leaving such a cell marks the recipe as having unsaved changes.
            AmCeSalva = True
        End If
    End Sub

    ''' <summary>
    ''' Typing into a variant's quantity column makes that variant visible. Only column names for
    ''' which getCodVarianta returns a numeric code count, and header-row events (RowIndex -1) are
    ''' ignored.
    ''' </summary>
    Private Sub dgvReteta_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvReteta.CellValueChanged
        Dim ceColoana As String = dgvReteta.Columns(e.ColumnIndex).Name
        Dim codVarianta As String = getCodVarianta(ceColoana)
        If e.RowIndex >= 0 AndAlso IsNumeric(codVarianta) Then
            Me.VizibilVar(codVarianta) = True
        End If
    End Sub

    Private Sub dgvReteta_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvReteta.Paint
        PaintGridd()
    End Sub

    ''' <summary>
    ''' Moves the selected row up or down through utilControale.mutaPozitie, then marks the recipe
    ''' as changed.
    ''' </summary>
    Private Sub mutareSusJos(ByVal directie As GarneTo.Utilitare.enum_MutarePozitie)

        utilControale.mutaPozitie(dgvReteta, directie)
        Me.AmCeSalva = True
    End Sub
#End Region

#Region " Meniuri - Pozitie "

    Private Sub cmsGrid_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsGrid.Opening


        ' The list-related entries appear only in Indicatoare mode and only when the current row's
        ' Tip is ListaResurse.
        If SursaEditorReteta = TipSursaEditorReteta.Indicatoare AndAlso _
           Not IsNothing(dgvReteta.CurrentRow) AndAlso _
           CType(dgvReteta.CurrentRow.Cells("Tip").Value, Integer) = enum_TipResursaSelectat.ListaResurse Then
            ListaAnexaToolStripMenuItem.Visible = True
            tssCopyLista.Visible = True
        Else
            ListaAnexaToolStripMenuItem.Visible = False
            tssCopyLista.Visible = False
        End If

        ' Replace, modify and delete need a current row; tsmiInlocuire_Click and
        ' tsmiModificare_Click read CurrentRow without checking it.
        tsmiInlocuire.Enabled = Not IsNothing(dgvReteta.CurrentRow)
        tsmiModificare.Enabled = Not IsNothing(dgvReteta.CurrentRow)
        tsmiStergere.Enabled = Not IsNothing(dgvReteta.CurrentRow)

        ' The nested If gives the Integer 0 or 1, which is converted to False or True. Cut and
        ' Copy need at least one row and a current row.
        tsmiCut.Enabled = If(dgvReteta.Rows.Count = 0, 0, If(IsNothing(dgvReteta.CurrentRow), 0, 1))
        tsmiCopy.Enabled = If(dgvReteta.Rows.Count = 0, 0, If(IsNothing(dgvReteta.CurrentRow), 0, 1))
        tsmiPaste.Enabled = _EnablePaste

        ' The quantity list box appears only when more than one cell is selected, and it is
        ' emptied each time the menu opens.
        tssListaCant.Visible = (dgvReteta.SelectedCells.Count > 1)
        ltbCantitate.Visible = (dgvReteta.SelectedCells.Count > 1)
        ltbCantitate.TextBoxPanou.Clear()
    End Sub

    Private Sub tsmiAdaugare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugare.Click
        deschidereFormAdaugare(enum_TipAdaugareResursa.AdaugareNew)
    End Sub

    Private Sub tsmiInlocuire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInlocuire.Click
        deschidereFormAdaugare(enum_TipAdaugareResursa.InlocuireResursaNew)
    End Sub

    ''' <summary>
    ''' Both add and replace go through here; codRes 0 and daLista True are always passed to
    ''' frmAddArtNew.getInstance.
    ''' </summary>
    Private Sub deschidereFormAdaugare(ByVal modDeschidere As enum_TipAdaugareResursa)
        Dim tipAdaugareRes = modDeschidere
        Dim codRes As Long = 0
        Dim daLista As Boolean = True

        ' The last argument is True when no deviz form is attached or its editor is not
        ' DevizOferta, and False only for a DevizOferta editor.
        Dim frm As frmAddArtNew = frmAddArtNew.getInstance(tipAdaugareRes, codRes, daLista, If(IsNothing(_frmDev) OrElse _frmDev.tipEditor <> enum_TipEditor.DevizOferta, True, False))
        ' The dialog shows in the taskbar only when this form is not an MDI child.
        frm.ShowInTaskbar = IsNothing(MdiParent)
        frm.frmRetArt = Me
        ' Replace is modal and gets the current row's DataRow as drOriginal. Add is modeless, so
        ' the picker can stay open while this form keeps receiving resources.
        If modDeschidere = enum_TipAdaugareResursa.InlocuireResursaNew Then
            frm.drOriginal = CType(CType(dgvReteta.CurrentRow.DataBoundItem, DataRowView).Row, DataRow)
            frm.ShowDialog()
        Else
            frm.Show()
            frm.Show()
            frm.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Entry point for a selection from frmAddArtNew; it unpacks the selection and forwards it to
    ''' adaugareInReteta.
    ''' </summary>
    Public Function adaugareInRetetaNew(ByVal res As frmAddArtNew.ResurseSelectate) As Long
        Return adaugareInReteta(res.Cantitate, res.codResursa, res.tipResursa)
    End Function

    ''' <summary>
    ''' Returns the Pozitie given to the new row. It returns 0 on an unknown type (Nothing becomes 0
    ''' for a Long) and 0 when the catalog copy fails.
    ''' </summary>
    Public Function adaugareInReteta(ByVal cantitate As Decimal, ByVal codResursa As Long, ByVal tipResursaSelectat As enum_TipResursaSelectat) As Long
        Dim var As String = ""

        Dim cantAdaugata As String
        Dim frResUp As SqlClient.SqlDataAdapter
        ' var collects the quantity columns for the SELECT built below. A quantity of 0 becomes
        ' NULL, the same rule CellValidating applies to typed zeros.
        Select Case _SursaEditorReteta
            Case TipSursaEditorReteta.Indicatoare
                ' In Indicatoare mode there is one CantitateN column per visible variant
                ' (vizibil=-1). For example, variants 1 and 3 with quantity 0 give ", NULL AS
                ' Cantitate1, NULL AS Cantitate3", and both variants are made visible.
                Dim dvVar() As DataRow = _dtVariante.Select("vizibil=-1")
                For Each dr As DataRow In dvVar
                    var = var & ", " & _
                          IIf(cantitate = 0, "NULL", utilDB.VirgulaInPunctDec(cantitate)).ToString & _
                          " AS Cantitate" & dr("codVarianta").ToString
                    VizibilVar(dr("codVarianta").ToString) = True
                Next
            ' In Deviz mode there is a single Cantitate column, plus Sursa fixed to 'R'.
            Case TipSursaEditorReteta.Deviz
                var = var & ", " & _
                      IIf(cantitate = 0, "NULL", utilDB.VirgulaInPunctDec(cantitate)).ToString & _
                      " AS Cantitate"
                var &= ", 'R' AS Sursa"
        End Select

        ' pozTip is the grouping that decides where the new row lands among the existing rows. For
        ' a list, the group comes from the list's own TipLista.
        Dim pozTip As PozitieTip
        Select Case tipResursaSelectat
            Case enum_TipResursaSelectat.Material, enum_TipResursaSelectat.MaterialCatalog
                pozTip = PozitieTip.Mat
            Case enum_TipResursaSelectat.Manopera
                pozTip = PozitieTip.Man
            Case enum_TipResursaSelectat.Utilaj, enum_TipResursaSelectat.UtilajCatalog
                pozTip = PozitieTip.Ut
            Case enum_TipResursaSelectat.Transport
                pozTip = PozitieTip.Tra
            Case enum_TipResursaSelectat.ListaResurse
                Dim listaRes As Lista = New Lista(codResursa)
                Select Case listaRes.TipLista
                    Case enum_TipLista.LM
                        pozTip = PozitieTip.ListaMat
                    Case enum_TipLista.LU
                        pozTip = PozitieTip.ListaUt
                    Case Else
                        pozTip = PozitieTip.Nimic
                End Select
            ' Any other resource type is refused before any position is shifted, so _dtReteta
            ' stays unchanged.
            Case Else
                MessageBox.Show("S-a primit pentru adaugare un tip de resursa strain: " & tipResursaSelectat.ToString, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
        End Select
        ' The new row goes right after the last row whose PozitieTip is not above pozTip. For
        ' example, if the matching rows end at Pozitie 4, strPoz is "5".
        Dim strPoz As String = _dtReteta.Compute("MAX(pozitie)+1", "PozitieTip <= " & pozTip).ToString

        ' When no row matches, MAX gives DBNull, its text is empty, and the row goes first at
        ' Pozitie 1.
        If String.IsNullOrEmpty(strPoz.Trim) Then
            strPoz = "1"
        End If

        ' Rows from strPoz onward move down one place to free the slot; in the example, rows 5 and
        ' 6 become 6 and 7.
        For Each drDisp As DataRow In _dtReteta.Select("Pozitie >= " & strPoz)
            drDisp("Pozitie") = CLng(drDisp("Pozitie")) + 1
        Next

        ' Catalog types get a new code inside a transaction. For plain Material and Utilaj the
        ' transaction opens and commits with no work done.
        Select Case tipResursaSelectat
            Case enum_TipResursaSelectat.Material, enum_TipResursaSelectat.MaterialCatalog, _
                 enum_TipResursaSelectat.UtilajCatalog, enum_TipResursaSelectat.Utilaj
                ''Pentru materiale sau utilaje din Catalog
                Using conRes As New SqlConnection(utilDB.dataBaseConnectionString)
                    conRes.Open()
                    Dim sqlTran As SqlTransaction = conRes.BeginTransaction
                    Try
                        ' codResursa is replaced by the code the call returns, so the SELECT below
                        ' reads that new row, not the catalog item.
                        Select Case tipResursaSelectat
                            Case enum_TipResursaSelectat.MaterialCatalog
                                codResursa = frmResurse.adaugareMaterialOferta(codResursa, conRes, sqlTran)
                            Case enum_TipResursaSelectat.UtilajCatalog
                                codResursa = frmResurse.adaugareUtilajOferta(codResursa, conRes, sqlTran)
                        End Select
                        sqlTran.Commit()
                    Catch ex As Exception
                        sqlTran.Rollback()
                        MessageBox.Show(ex.Message + vbCrLf + ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' On failure the shift is undone. Rows above strPoz drop back one place (6
                        ' and 7 return to 5 and 6 in the example), since nothing occupies strPoz
                        ' yet.
                        For Each drDisp As DataRow In _dtReteta.Select("Pozitie > " & strPoz)
                            drDisp("Pozitie") = CLng(drDisp("Pozitie")) - 1
                        Next
                        Return 0
                    Finally
                        conRes.Close()
                    End Try
                End Using
        End Select

        ' Each query returns one row with a fixed Tip number, the chosen PozitieTip and Pozitie,
        ' and the quantity columns from var. The aliases have to match _dtReteta's column names so
        ' that Fill puts the values in the right columns.
        Select Case tipResursaSelectat
            Case enum_TipResursaSelectat.Material, enum_TipResursaSelectat.MaterialCatalog
                cantAdaugata = "SELECT 1 AS Tip, " & pozTip & " AS PozitieTip, MaterialTehnologic.codMaterial AS CodResursa, " & _
                                   "MaterialTehnologic.codMaterial AS CodSursa, " & strPoz & " AS Pozitie, " & vbCrLf & _
                                   "       MaterialTehnologic.codEx, MaterialTehnologic.Denumire, MaterialTehnologic.UM, ISNULL(MaterialTehnologic.Greutate, 0) AS Greutate" & var & vbCrLf & _
                                   "   FROM MaterialTehnologic" & vbCrLf & _
                                   "   WHERE MaterialTehnologic.codMaterial=" & codResursa.ToString
            Case enum_TipResursaSelectat.Manopera
                cantAdaugata = "SELECT 2 AS Tip, " & pozTip & " AS PozitieTip, Manopera.codManopera AS CodResursa, " & _
                               "Manopera.codManopera AS CodSursa, " & strPoz & " AS Pozitie, " & vbCrLf & _
                               "       Manopera.codEx, Manopera.Denumire, Manopera.UM, CAST(0 AS Float) AS Greutate" & var & vbCrLf & _
                               "   FROM Manopera" & vbCrLf & _
                               "   WHERE Manopera.codManopera=" & codResursa.ToString
            Case enum_TipResursaSelectat.Utilaj, enum_TipResursaSelectat.UtilajCatalog
                cantAdaugata = "SELECT 3 AS Tip, " & pozTip & " AS PozitieTip, Utilaj.codUtilaj AS CodResursa, " & _
                               "Utilaj.codUtilaj AS CodSursa, " & strPoz & " AS Pozitie, " & vbCrLf & _
                               "       Utilaj.codEx, Utilaj.Denumire, Utilaj.UM, CAST(0 AS Float) AS Greutate" & var & vbCrLf & _
                               "   FROM Utilaj" & vbCrLf & _
                               "   WHERE Utilaj.codUtilaj=" & codResursa.ToString
            Case enum_TipResursaSelectat.Transport
                cantAdaugata = "SELECT 4 AS Tip, " & pozTip & " AS PozitieTip, Transport.codTransport AS CodResursa, " & _
                               "Transport.codTransport AS CodSursa, " & strPoz & " AS Pozitie, " & vbCrLf & _
                               "       Transport.codEx, Transport.Denumire, Transport.UM, CAST(0 AS Float) AS Greutate" & var & vbCrLf & _
                               "   FROM Transport" & vbCrLf & _
                               "   WHERE Transport.codTransport=" & codResursa.ToString
            Case enum_TipResursaSelectat.ListaResurse
                cantAdaugata = "SELECT 5 AS Tip, " & pozTip & " AS PozitieTip, ListaResurse.codListaResurse AS CodResursa, " & _
                               "ListaResurse.codListaResurse AS CodSursa, " & strPoz & " AS Pozitie, " & vbCrLf & _
                               "       ListaResurse.codEx, ListaResurse.Denumire, ListaResurse.UM, CAST(0 AS Float) AS Greutate" & var & vbCrLf & _
                               "   FROM ListaResurse" & vbCrLf & _
                               "   WHERE ListaResurse.codListaResurse=" & codResursa.ToString
            Case Else
                Exit Function
        End Select

        ' Fill appends the fetched row to the rows already in _dtReteta, and the grid bound to it
        ' shows the row.
        frResUp = New SqlClient.SqlDataAdapter(cantAdaugata, utilDB.dataBaseConnectionString)
        frResUp.Fill(_dtReteta)

        ' Totals are recomputed only after the row is in the table, so the new quantity is
        ' counted.
        calculareGreutateOreValoare(_dtReteta)

        ' An empty code marks every variant as modified.
        reImprospatareAdaugare("")

        ' strPoz always holds a number by this point, either the computed slot or "1".
        Return getLongValue(strPoz)

    End Function

    ''' <summary>
    ''' After an addition the recipe is marked modified for codVarianta (empty marks every variant,
    ''' as in VariantaModificata) and the grid is redrawn.
    ''' </summary>
    Private Sub reImprospatareAdaugare(ByVal codVarianta As String)
        VariantaModificata(codVarianta) = True
        dgvReteta.Refresh()
    End Sub


    ''' <summary>
    ''' Edits the resource in the current row, chosen by its Tip. Deviz mode also passes the deviz
    ''' code to the dialog. Unknown editor modes throw for the resource dialogs but only show a
    ''' message for lists.
    ''' </summary>
    Private Sub tsmiModificare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificare.Click
        Dim drc As DataRow = CType(dgvReteta.CurrentRow.DataBoundItem, DataRowView).Row
        Dim tipRes As enum_TipResursaSelectat = CType(drc("Tip"), enum_TipResursaSelectat)
        Select Case tipRes
            Case enum_TipResursaSelectat.Material
                Dim codMat As Long = CLng(drc("CodResursa"))
                Dim frmAddMat As WizAdaugModifResurse
                Select Case _SursaEditorReteta
                    Case TipSursaEditorReteta.Indicatoare
                        frmAddMat = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmaterial, codMat)
                    Case TipSursaEditorReteta.Deviz
                        frmAddMat = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmaterial, codMat, codDeviz)
                    Case Else
                        Throw New Exception("caz necunoscut")
                End Select
                ' On OK only Denumire and UM are copied back into the grid row. Rows of other Tip
                ' values fall through and nothing happens.
                frmAddMat.Modificare = True
                If frmAddMat.ShowDialog() = DialogResult.OK Then
                    drc("Denumire") = utilDB.OptimizareStrForSql(frmAddMat.txtDenMatTeh.Text, True)
                    drc("UM") = utilDB.OptimizareStrForSql(frmAddMat.cboUMMatTeh.SelectedValue.ToString, True)
                End If
            Case enum_TipResursaSelectat.Manopera
                Dim codMan As Long = CLng(drc("CodResursa"))
                Dim frmAddMan As WizAdaugModifResurse
                Select Case _SursaEditorReteta
                    Case TipSursaEditorReteta.Indicatoare
                        frmAddMan = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmanopera, codMan)
                    Case TipSursaEditorReteta.Deviz
                        frmAddMan = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmanopera, codMan, codDeviz)
                    Case Else
                        Throw New Exception("caz necunoscut")
                End Select
                frmAddMan.Modificare = True
                If frmAddMan.ShowDialog() = DialogResult.OK Then
                    drc("Denumire") = utilDB.OptimizareStrForSql(frmAddMan.txtDenMan.Text, True)
                    drc("UM") = utilDB.OptimizareStrForSql(frmAddMan.txtUMMan.Text, True)
                End If
            Case enum_TipResursaSelectat.Utilaj
                Dim codUti As Long = CLng(drc("CodResursa"))
                Dim frmAddUtil As WizAdaugModifResurse
                Select Case _SursaEditorReteta
                    Case TipSursaEditorReteta.Indicatoare
                        frmAddUtil = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifutilaj, codUti)
                    Case TipSursaEditorReteta.Deviz
                        frmAddUtil = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifutilaj, codUti, codDeviz)
                    Case Else
                        Throw New Exception("caz necunoscut")
                End Select
                frmAddUtil.Modificare = True
                If frmAddUtil.ShowDialog() = DialogResult.OK Then
                    drc("Denumire") = utilDB.OptimizareStrForSql(frmAddUtil.txtDenUti.Text, True)
                    drc("UM") = utilDB.OptimizareStrForSql(frmAddUtil.txtUMUti.Text, True)
                End If
            Case enum_TipResursaSelectat.Transport
                Dim codTra As Long = CLng(drc("CodResursa"))
                Dim frmAddTra As WizAdaugModifResurse
                Select Case _SursaEditorReteta
                    Case TipSursaEditorReteta.Indicatoare
                        frmAddTra = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modiftransport, codTra)
                    Case TipSursaEditorReteta.Deviz
                        frmAddTra = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modiftransport, codTra, codDeviz)
                    Case Else
                        Throw New Exception("caz necunoscut")
                End Select
                If frmAddTra.ShowDialog() = DialogResult.OK Then
                    drc("Denumire") = utilDB.OptimizareStrForSql(frmAddTra.txtDenumireTransport.Text, True)
                    drc("UM") = utilDB.OptimizareStrForSql(frmAddTra.cmbUMTransport.Text, True)
                End If
            ' Lists are renamed here directly in the database, and the stored name always gets the
            ' "Lista: " prefix.
            Case enum_TipResursaSelectat.ListaResurse
                Dim codLst As Long = CLng(drc("CodResursa"))
                Dim frmAdLi As frmAddDenLista
                Select Case _SursaEditorReteta
                    Case TipSursaEditorReteta.Indicatoare
                        frmAdLi = New frmAddDenLista(codLst)
                    Case TipSursaEditorReteta.Deviz
                        frmAdLi = New frmAddDenLista(codLst, _codDeviz)

                    Case Else
                        MessageBox.Show("Tip _SursaEditorReteta necunoscut: " & _SursaEditorReteta.ToString & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        frmAdLi = Nothing

                End Select

                If frmAdLi.ShowDialog = DialogResult.OK Then

                    Dim sqlUp As String
                    Select Case _SursaEditorReteta
                        ' In Indicatoare mode the shared ListaResurse row is updated, so the new
                        ' name and UM appear everywhere that list is used.
                        Case TipSursaEditorReteta.Indicatoare
                            sqlUp = "UPDATE ListaResurse SET Denumire ='Lista: " & utilDB.OptimizareStrForSql(frmAdLi.DenumireLista, True) & _
                                "', UM='" & utilDB.OptimizareStrForSql(frmAdLi.UM, True) & "' WHERE codListaResurse=" & codLst
                            utilDB.executeNonQuery(sqlUp)

                        ' In Deviz mode only this deviz's copy changes. First the Resursa row is
                        ' updated, then every GrupResursa of Tip 'D' in the same deviz that is
                        ' linked to the list through Link_GrupResursa_Resursa.
                        Case TipSursaEditorReteta.Deviz
                            sqlUp = "UPDATE    Resursa" & vbCrLf & _
                                "SET DenumireAlternativa = 'Lista: " & utilDB.OptimizareStrForSql(frmAdLi.DenumireLista, True) & "', " & _
                                "UM='" & utilDB.OptimizareStrForSql(frmAdLi.UM, True) & "', " & _
                                "Simbol='" & utilDB.OptimizareStrForSql(frmAdLi.CodExLista, True) & "'" & vbCrLf & _
                                "WHERE     (codDeviz = " & _codDeviz & ") AND (codResursa = " & codLst & ")"
                            utilDB.executeNonQuery(sqlUp)

                            sqlUp = "UPDATE    GrupResursa" & vbCrLf & _
                                    "SET              DenumireAlternativa = 'Lista: " & utilDB.OptimizareStrForSql(frmAdLi.DenumireLista, True) & "'," & _
                                    " UM = '" & utilDB.OptimizareStrForSql(frmAdLi.UM, True) & "'," & _
                                    " Simbol = '" & utilDB.OptimizareStrForSql(frmAdLi.CodExLista, True) & "'" & vbCrLf & _
                                    "FROM         Link_GrupResursa_Resursa INNER JOIN" & vbCrLf & _
                                    "                      GrupResursa ON Link_GrupResursa_Resursa.codDeviz = GrupResursa.codDeviz AND Link_GrupResursa_Resursa.PozitieInDeviz = GrupResursa.PozitieInDeviz AND" & vbCrLf & _
                                    "                       Link_GrupResursa_Resursa.codGrupResursa = GrupResursa.codGrupResursa" & vbCrLf & _
                                    "WHERE     (Link_GrupResursa_Resursa.codResursa = " & codLst & ") AND (GrupResursa.Tip = 'D') AND (GrupResursa.codDeviz = " & _codDeviz & ")"

                            utilDB.executeNonQuery(sqlUp)

                        Case Else
                            Throw New Exception("caz necunoscut")

                    End Select

                    ' The row is updated in memory with the same prefixed name written to the
                    ' database, so the grid matches without a reload.
                    drc("Denumire") = "Lista: " & utilDB.OptimizareStrForSql(frmAdLi.DenumireLista, True)
                    drc("UM") = utilDB.OptimizareStrForSql(frmAdLi.UM, True)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' A double-click opens the modify dialog only when there is a current row; the sender is the
    ''' grid, not a menu item.
    ''' </summary>
    Private Sub dgvReteta_DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvReteta.CellDoubleClick
        If Not IsNothing(dgvReteta.CurrentRow) Then
            tsmiModificare_Click(sender, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' The focus flag decides whether the shared delete handler acts at all.
    ''' </summary>
    Private Sub dgvReteta_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvReteta.Enter
        _selectatDgvResurse = True
    End Sub

    Private Sub dgvReteta_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvReteta.Leave
        _selectatDgvResurse = False
    End Sub

    ''' <summary>
    ''' This handler is shared with DeleteToolStripMenuItem, so it ignores the call unless dgvReteta
    ''' has focus and delete is never applied to another control's selection.
    ''' </summary>
    Public Sub tsmiStergere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergere.Click, DeleteToolStripMenuItem.Click
        If _selectatDgvResurse Then
            Dim sel As String = ""
            ' Each selected cell adds its row's Pozitie, so a row with several selected cells
            ' appears more than once. For example, two cells in row 3 and one in row 5 give ", 3,
            ' 3, 5".
            For Each cel As DataGridViewCell In dgvReteta.SelectedCells
                sel &= ", " & CType(cel.OwningRow.DataBoundItem, DataRowView).Row("Pozitie").ToString
            Next
            ' The list is passed with its leading ", " as built; stergereResurse takes it from
            ' there.
            stergereResurse(sel, True)
        End If
    End Sub

#End Region


End Class
