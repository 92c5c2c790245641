' Styles each bound row of the dgvPrototip option grid after binding, working from the DataRow
' behind each grid row. A visible row with codOptiune -1 becomes a fully locked group header, and
' every other visible row is styled by its TipOptiune. When a row has a related option
' (codOptiuneRelationat), a second pass may overwrite its check box or value cell. Values are
' resolved first from Link_OptiuniRaportare_Structura for the current _codStructura, with the
' prototype row's own columns as the fallback for general rows (codFisier -1). Option Compare Text
' makes the string comparisons against "Nedefinit" below case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.Utilitare

Partial Public Class frmOptiuniRaportareNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects dgvPrototip to be bound to DataRowView items and DsRapoarte1 and _dtOptiuniPrototip
    ''' to be filled beforehand, since every lookup below reads from them. Rows whose Vizibil flag
    ''' is false match neither branch and keep the grid's default cells untouched.
    ''' </summary>
    Private Sub initializareGridPrototip()
        ' s holds the name of the column currently being styled and is reassigned before each
        ' group of cell settings, so its starting value is never read.
        Dim s As String = "colCheckBox"
        For Each gvr As DataGridViewRow In dgvPrototip.Rows
            ' Every grid row is expected to have a DataRowView as its bound item, and all the
            ' fields read below come from the underlying DataRow.
            Dim dr As DataRow = CType(gvr.DataBoundItem, DataRowView).Row
            ' A visible row with codOptiune -1 is treated as a group header: every cell is locked
            ' and painted CuloareReadOnly, and only its name is emphasised.
            If Optim.getBoolValue(dr("Vizibil")) = True AndAlso CInt(dr.Item("codOptiune")) = -1 Then
                s = "colExtinsRestrans"
                gvr.Cells(s).ReadOnly = True
                gvr.Cells(s).Style.BackColor = CuloareReadOnly
                gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                s = "colCheckBox"
                gvr.Cells(s).ReadOnly = True
                gvr.Cells(s).Style.BackColor = CuloareReadOnly
                gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                s = "colDenumire"
                gvr.Cells(s).ReadOnly = True
                ' The header name uses the grid's default family at 3 points larger and bold, so a
                ' default of 8.25 pt gives 11.25 pt.
                gvr.Cells(s).Style.Font = New Font(dgvPrototip.DefaultCellStyle.Font.FontFamily, dgvPrototip.DefaultCellStyle.Font.Size + 3, FontStyle.Bold)
                gvr.Cells(s).Style.BackColor = CuloareReadOnly


                s = "colValoare"
                gvr.Cells(s).ReadOnly = True
                gvr.Cells(s).Style.BackColor = CuloareReadOnly
                gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                s = "colButon"
                gvr.Cells(s).ReadOnly = True
                gvr.Cells(s).Style.BackColor = CuloareReadOnly
                gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly


            ElseIf Optim.getBoolValue(dr("Vizibil")) = True AndAlso CInt(dr.Item("codOptiune")) > -1 Then

                ' Rows are sorted three ways: a file-specific row that has a
                ' SablonOptiuniRaportare entry for (codFisier, codOptiune) and a general row with
                ' codFisier -1 both go on to normal styling. Any other codFisier, including values
                ' below -1, jumps to readOnlyAhtung, skips the type switch and is locked down.
                If CType(dr.Item("codFisier"), Integer) > -1 AndAlso Not IsNothing(DsRapoarte1.SablonOptiuniRaportare.FindBycodFisiercodOptiune(CType(dr.Item("codFisier"), Integer), CType(dr.Item("codOptiune"), Integer))) Then
                    'Sunt in regula - nimic nu e de facut
                ElseIf CType(dr.Item("codFisier"), Integer) = -1 Then
                    'Poate ma expandez - gen
                Else
                    GoTo readOnlyAhtung
                End If

                Dim linkRow As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
                Dim vb As Object = Nothing
                ' The stored value is looked up by (codOptiune, _codStructura, codFisier). With no
                ' link row, a general row falls back to its own Valoare column, while a
                ' file-specific row leaves vb as Nothing, which later shows as an indeterminate
                ' check box, an empty combo or the default font.
                linkRow = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiune"), Integer), Me._codStructura, CType(dr.Item("codFisier"), Integer))
                If Not IsNothing(linkRow) Then
                    vb = linkRow.Valoare
                ElseIf CType(dr.Item("codFisier"), Integer) = -1 Then
                    vb = dr.Item("Valoare")
                End If

                s = "colExtinsRestrans"

                ' A general row shows "-" when at least one visible file-specific row exists for
                ' the same group and option in _dtOptiuniPrototip, and "+" otherwise. For example,
                ' codGrupa 3 and codOptiune 12 give the filter "codGrupa=3 AND codOptiune=12 AND
                ' codFisier<>-1 AND Vizibil=True". File-specific rows get no marker.
                If CType(dr.Item("codFisier"), Integer) = -1 Then
                    If _dtOptiuniPrototip.Select("codGrupa=" & CType(dr("codGrupa"), Integer) & " AND codOptiune=" & CType(dr("codOptiune"), Integer) & " AND codFisier<>-1 AND Vizibil=True").Length > 0 Then
                        gvr.Cells(s).Value = "-"
                    Else
                        gvr.Cells(s).Value = "+"
                    End If
                    ' The marker cell is read-only, so typing in the grid never changes the sign;
                    ' it is only set here.
                    gvr.Cells(s).ReadOnly = True
                    gvr.Cells(s).Style.BackColor = CuloareReadOnly
                    gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                Else
                    gvr.Cells(s).ReadOnly = True
                    gvr.Cells(s).Style.BackColor = CuloareReadOnly
                    gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly
                End If

                ' Each type branch decides which cell stays editable and how colValoare is
                ' rendered. Types with no branch keep default cells apart from colExtinsRestrans.
                Select Case CInt(dr.Item("TipOptiune"))
                    Case 4, 7, 9, 11 'Bifa verde  --> incolori 
                        s = "colCheckBox"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                        ' The name cell is not locked here. Its background tells general rows
                        ' (CuloareReadOnly) apart from file-specific rows
                        ' (CuloareFisiereExpandate), and the same split is repeated in every type
                        ' branch below.
                        If CType(dr("codFisier"), Integer) = -1 Then
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        Else
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareFisiereExpandate
                        End If

                        s = "colValoare"
                        ' The cell shows a fixed placeholder instead of the stored value. When
                        ' ValoareIdentica is false, the placeholder is drawn one point smaller in
                        ' bold italic, so a default of 8.25 pt gives 7.25 pt.
                        gvr.Cells(s).Value = "[...]"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.Alignment = DataGridViewContentAlignment.TopLeft
                        If Optim.getBoolValue(dr("ValoareIdentica")) = False Then
                            gvr.Cells(s).Style.Font = New Font(dgvPrototip.DefaultCellStyle.Font.FontFamily, dgvPrototip.DefaultCellStyle.Font.Size - 1, FontStyle.Bold Or FontStyle.Italic)
                        End If

                        s = "colButon"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly


                    Case 3 ' Da  / Nu
                        s = "colCheckBox"
                        ' The True argument creates a three-state check box, and mapping
                        ' IndeterminateValue to "Nedefinit" lets that string display as the
                        ' indeterminate state. A vb that is Nothing or any casing of "Nedefinit"
                        ' gives the indeterminate state; anything else is converted through
                        ' Optim.getBoolValue.
                        Dim dgvcCheckBox As New DataGridViewCheckBoxCell(True)
                        dgvcCheckBox.IndeterminateValue = "Nedefinit"
                        If vb IsNot Nothing AndAlso vb.ToString <> "Nedefinit" Then
                            dgvcCheckBox.Value = Optim.getBoolValue(vb)
                        Else
                            dgvcCheckBox.Value = "Nedefinit"
                        End If
                        dgvcCheckBox.Style.Alignment = DataGridViewContentAlignment.TopCenter
                        ' Assigning a new cell object replaces the column's existing cell, so
                        ' styling must be set on gvr.Cells(s) after this line. This branch never
                        ' sets ReadOnly on the check box, leaving it as the editable control for
                        ' this type.
                        gvr.Cells(s) = dgvcCheckBox
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly


                        If CType(dr("codFisier"), Integer) = -1 Then
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        Else
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareFisiereExpandate
                        End If
                        s = "colValoare"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly


                        s = "colButon"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                    Case 5 'Combo box
                        s = "colCheckBox"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                        If CType(dr("codFisier"), Integer) = -1 Then
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        Else
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareFisiereExpandate
                        End If

                        s = "colValoare"
                        ' The combo's items are the Valoare entries of every ValoriPosibile row
                        ' whose codOptiune matches this row. The whole table is scanned once per
                        ' grid row.
                        Dim cboCB As New DataGridViewComboBoxCell
                        For Each valoareRow As dsOptiuniRaportare.ValoriPosibileRow In DsRapoarte1.ValoriPosibile.Rows
                            If valoareRow.codOptiune = CType(dr.Item("codOptiune"), Long) Then
                                cboCB.Items.Add(valoareRow.Valoare)
                            End If
                        Next
                        ' The value is set to the resolved vb. A combo cell only displays a value
                        ' that is present in its Items, so vb is expected to match one of the
                        ' entries added above.
                        cboCB.Value = vb
                        ' colValoare is left editable through the combo, while the check box and
                        ' button are locked.
                        gvr.Cells(s) = cboCB
                        If Optim.getBoolValue(dr("ValoareIdentica")) = False Then
                            gvr.Cells(s).Style.Font = New Font(dgvPrototip.DefaultCellStyle.Font.FontFamily, dgvPrototip.DefaultCellStyle.Font.Size - 1, FontStyle.Bold Or FontStyle.Italic)
                        End If

                        s = "colButon"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly


                    ' Types 0 and 1 render colValoare exactly like the [...] types above: a locked
                    ' placeholder, with the smaller bold italic font when ValoareIdentica is
                    ' false.
                    Case 0, 1
                        s = "colCheckBox"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                        If CType(dr("codFisier"), Integer) = -1 Then
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        Else
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareFisiereExpandate
                        End If

                        s = "colValoare"

                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Value = "[...]"

                        gvr.Cells(s).Style.Alignment = DataGridViewContentAlignment.TopLeft
                        gvr.Cells(s).ReadOnly = True
                        If Optim.getBoolValue(dr("ValoareIdentica")) = False Then
                            gvr.Cells(s).Style.Font = New Font(dgvPrototip.DefaultCellStyle.Font.FontFamily, dgvPrototip.DefaultCellStyle.Font.Size - 1, FontStyle.Bold Or FontStyle.Italic)
                        End If

                        s = "colButon"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly


                    ' Same placeholder treatment as types 0 and 1, applied to the multiple-list
                    ' type.
                    Case 2 ' Lista multipla

                        s = "colCheckBox"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                        If CType(dr("codFisier"), Integer) = -1 Then
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        Else
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareFisiereExpandate
                        End If

                        s = "colValoare"
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Value = "[...]"
                        gvr.Cells(s).Style.Alignment = DataGridViewContentAlignment.TopLeft
                        gvr.Cells(s).ReadOnly = True
                        If Optim.getBoolValue(dr("ValoareIdentica")) = False Then
                            gvr.Cells(s).Style.Font = New Font(dgvPrototip.DefaultCellStyle.Font.FontFamily, dgvPrototip.DefaultCellStyle.Font.Size - 1, FontStyle.Bold Or FontStyle.Italic)
                        End If

                        s = "colButon"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly


                    Case 8 'Selectie culoare

                        s = "colCheckBox"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                        If CType(dr("codFisier"), Integer) = -1 Then
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        Else
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareFisiereExpandate
                        End If

                        s = "colValoare"
                        ' The colour is stored as a 32-bit ARGB integer. Back and fore colours are
                        ' both set to that colour, so the number in the cell is hidden and the
                        ' cell reads as a swatch. For example, -65536 is 0xFFFF0000 and gives
                        ' opaque red.
                        gvr.Cells(s).Value = vb
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = Color.FromArgb(Optim.getIntegerValue(vb))
                        gvr.Cells(s).Style.SelectionBackColor = Color.FromArgb(Optim.getIntegerValue(vb))
                        gvr.Cells(s).Style.Alignment = DataGridViewContentAlignment.TopRight
                        gvr.Cells(s).Style.ForeColor = Color.FromArgb(Optim.getIntegerValue(vb))
                        gvr.Cells(s).Style.SelectionForeColor = Color.FromArgb(Optim.getIntegerValue(vb))

                        s = "colButon"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly


                    ' Type 10 writes the stored value into colValoare and uses it as a font family
                    ' name at 10 pt. When vb is Nothing, the grid's default family name is used
                    ' instead.
                    Case 10

                        s = "colCheckBox"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                        If CType(dr("codFisier"), Integer) = -1 Then
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        Else
                            s = "colDenumire"
                            gvr.Cells(s).Style.BackColor = CuloareFisiereExpandate
                        End If

                        s = "colValoare"
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Value = vb
                        gvr.Cells(s).Style.Alignment = DataGridViewContentAlignment.TopLeft
                        gvr.Cells(s).ReadOnly = True

                        gvr.Cells(s).Style.Font = New Font(If(vb Is Nothing, dgvPrototip.DefaultCellStyle.Font.FontFamily.Name, vb.ToString), 10, FontStyle.Regular)
                        If Optim.getBoolValue(dr("ValoareIdentica")) = False Then
                            ' When ValoareIdentica is false, this replaces the regular font set
                            ' just above with a bold italic font of the same family.
                            gvr.Cells(s).Style.Font = New Font(If(vb Is Nothing, dgvPrototip.DefaultCellStyle.Font.FontFamily.Name, vb.ToString), 10, FontStyle.Bold Or FontStyle.Italic)
                        End If


                        s = "colButon"
                        gvr.Cells(s).ReadOnly = True
                        gvr.Cells(s).Style.BackColor = CuloareReadOnly
                        gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                    ' Type 6 and any unlisted type get no cell changes beyond the marker column.
                    Case 6

                    Case Else

                End Select
                ' Jumps over the lock-down block so that rows styled by the switch keep their
                ' editable cells, then continues to the relation check.
                GoTo verificareRelationari
' Only the check box, value and button cells are locked here. The name and marker cells are left
' as they were, and control falls through into the relation check.
readOnlyAhtung:
                s = "colCheckBox"
                gvr.Cells(s).ReadOnly = True
                gvr.Cells(s).Style.BackColor = CuloareReadOnly
                gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                s = "colValoare"
                gvr.Cells(s).ReadOnly = True
                gvr.Cells(s).Style.BackColor = CuloareReadOnly
                gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly

                s = "colButon"
                gvr.Cells(s).ReadOnly = True
                gvr.Cells(s).Style.BackColor = CuloareReadOnly
                gvr.Cells(s).Style.SelectionBackColor = CuloareReadOnly
verificareRelationari:
                ' A related option shares this row and can overwrite cells just styled by the main
                ' switch. A relation code of -1 means the row has none.
                If CType(dr("codOptiuneRelationat"), Integer) > -1 Then

                    ' The template check again uses the main codOptiune rather than the related
                    ' code. A file-specific row without a template entry continues to the next
                    ' grid row, so it keeps the locked state set at readOnlyAhtung and gets no
                    ' relation styling.
                    If CType(dr.Item("codFisier"), Integer) > -1 AndAlso Not IsNothing(DsRapoarte1.SablonOptiuniRaportare.FindBycodFisiercodOptiune(CType(dr.Item("codFisier"), Integer), CType(dr.Item("codOptiune"), Integer))) Then
                        'Sunt in regula - nimic nu e de facut
                    ElseIf CType(dr.Item("codFisier"), Integer) = -1 Then
                        'Poate ma expandez - gen
                    Else
                        Continue For
                    End If


                    Dim linkRowRelationat As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
                    Dim vbRelationat As Object = Nothing
                    ' The related value uses the same lookup with codOptiuneRelationat. For a
                    ' general row with no link row, the fallback is the ValoareRelationat column
                    ' rather than Valoare.
                    linkRowRelationat = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiuneRelationat"), Integer), Me._codStructura, CType(dr.Item("codFisier"), Integer))
                    If Not IsNothing(linkRowRelationat) Then
                        vbRelationat = linkRowRelationat.Valoare
                    ElseIf CType(dr.Item("codFisier"), Integer) = -1 Then
                        vbRelationat = dr.Item("ValoareRelationat")
                    End If

                    ' The relation switch overrides only colCheckBox or colValoare, using the
                    ' ValoareIdenticaRelationat flag for the italic marker. For example, a main
                    ' type 4 row leaves colValoare as "[...]", and a related type 5 then replaces
                    ' that cell with a combo.
                    Select Case CInt(dr.Item("TipOptiuneRelationat"))

                        ' Only types 4, 7 and 9 get the placeholder here; a related type 11 falls
                        ' to Case Else and keeps whatever the main switch set.
                        Case 4, 7, 9 'Relationarile pentru coloana Valoare cand sunt [...]
                            s = "colValoare"
                            gvr.Cells(s).Value = "[...]"
                            gvr.Cells(s).ReadOnly = True
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                            gvr.Cells(s).Style.Alignment = DataGridViewContentAlignment.TopLeft
                            If Optim.getBoolValue(dr("ValoareIdenticaRelationat")) = False Then
                                gvr.Cells(s).Style.Font = New Font(dgvPrototip.DefaultCellStyle.Font.FontFamily, dgvPrototip.DefaultCellStyle.Font.Size - 1, FontStyle.Bold Or FontStyle.Italic)
                            End If

                        Case 3
                            s = "colCheckBox"
                            ' Same three-state check box as the main type 3 branch, but fed from
                            ' vbRelationat. Because the new cell object carries none of the
                            ' earlier ReadOnly flag, it becomes editable even when the main type
                            ' had locked colCheckBox.
                            Dim dgvcCheckBox As New DataGridViewCheckBoxCell(True)
                            dgvcCheckBox.IndeterminateValue = "Nedefinit"

                            If vbRelationat IsNot Nothing AndAlso vbRelationat.ToString <> "Nedefinit" Then
                                dgvcCheckBox.Value = Optim.getBoolValue(vbRelationat)
                            Else
                                dgvcCheckBox.Value = "Nedefinit"
                            End If

                            dgvcCheckBox.Style.Alignment = DataGridViewContentAlignment.TopCenter
                            gvr.Cells(s) = dgvcCheckBox
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly


                        Case 5
                            s = "colValoare"
                            ' The combo's items are filtered by codOptiuneRelationat. The new cell
                            ' replaces a locked placeholder, making colValoare editable for this
                            ' related option.
                            Dim cboCB As New DataGridViewComboBoxCell
                            For Each valoareRow As dsOptiuniRaportare.ValoriPosibileRow In DsRapoarte1.ValoriPosibile.Rows
                                If valoareRow.codOptiune = CType(dr.Item("codOptiuneRelationat"), Long) Then
                                    cboCB.Items.Add(valoareRow.Valoare)
                                End If
                            Next
                            cboCB.Value = vbRelationat
                            gvr.Cells(s) = cboCB
                            If Optim.getBoolValue(dr("ValoareIdenticaRelationat")) = False Then
                                gvr.Cells(s).Style.Font = New Font(dgvPrototip.DefaultCellStyle.Font.FontFamily, dgvPrototip.DefaultCellStyle.Font.Size - 1, FontStyle.Bold Or FontStyle.Italic)
                            End If

                        ' Related types 0 and 1 put the locked placeholder back into colValoare,
                        ' overwriting any main-type rendering such as a combo or colour swatch.
                        Case 0, 1
                            s = "colValoare"
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                            gvr.Cells(s).Value = "[...]"
                            gvr.Cells(s).Style.Alignment = DataGridViewContentAlignment.TopLeft
                            gvr.Cells(s).ReadOnly = True
                            If Optim.getBoolValue(dr("ValoareIdenticaRelationat")) = False Then
                                gvr.Cells(s).Style.Font = New Font(dgvPrototip.DefaultCellStyle.Font.FontFamily, dgvPrototip.DefaultCellStyle.Font.Size - 1, FontStyle.Bold Or FontStyle.Italic)
                            End If


                        ' Related multiple-list options get the same locked placeholder as related
                        ' types 0 and 1.
                        Case 2 'Lista multipla

                            s = "colValoare"
                            gvr.Cells(s).Style.BackColor = CuloareReadOnly
                            gvr.Cells(s).Value = "[...]"
                            gvr.Cells(s).Style.Alignment = DataGridViewContentAlignment.TopLeft
                            gvr.Cells(s).ReadOnly = True
                            If Optim.getBoolValue(dr("ValoareIdenticaRelationat")) = False Then
                                gvr.Cells(s).Style.Font = New Font(dgvPrototip.DefaultCellStyle.Font.FontFamily, dgvPrototip.DefaultCellStyle.Font.Size - 1, FontStyle.Bold Or FontStyle.Italic)
                            End If
                        Case 8 'Selectie culoare

                            s = "colValoare"
                            ' Shows the related colour as a swatch in the same way as main type 8.
                            ' Only colValoare changes, so the name and button cells keep their
                            ' main-type styling.
                            gvr.Cells(s).Value = vbRelationat
                            gvr.Cells(s).ReadOnly = True
                            gvr.Cells(s).Style.BackColor = Color.FromArgb(Optim.getIntegerValue(vbRelationat))
                            gvr.Cells(s).Style.SelectionBackColor = Color.FromArgb(Optim.getIntegerValue(vbRelationat))
                            gvr.Cells(s).Style.Alignment = DataGridViewContentAlignment.TopRight
                            gvr.Cells(s).Style.ForeColor = Color.FromArgb(Optim.getIntegerValue(vbRelationat))
                            gvr.Cells(s).Style.SelectionForeColor = Color.FromArgb(Optim.getIntegerValue(vbRelationat))


                        ' Related types without a branch leave every cell as the main pass styled
                        ' it.
                        Case Else

                    End Select
                End If
            End If

        Next

    End Sub

End Class
