' Drives the report-options grid and its side detail panel. A click or double-click reads the
' row's bound DataRow and acts on its TipOptiune: it can toggle expansion, tick the row, open an
' image, colour or font picker, or focus an editor in the detail panel. Picked values are written
' into DsRapoarte1.Link_OptiuniRaportare_Structura link rows, found by option, _codStructura and
' file, and a row with codFisier -1 spreads the value to every file of its group in
' _dtOptiuniPrototip. After such a write the handlers raise activareBtnApply and then call
' buildGridPrototip to redraw. A change of current row hides the whole detail panel and refills it
' from the row, and incarcaElementeAntet reloads the header-element grid for one file from the
' database; Option Compare Text makes this file's string comparisons case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmOptiuniRaportareNew
    Inherits System.Windows.Forms.Form

#Region "Grid Optiuni"
    ''' <summary>
    ''' Routes a single click by column: the expand column toggles the row, the checkbox column
    ''' ticks it, the button column acts by TipOptiune and the value column focuses the matching
    ''' editor. Every branch gets the row through DataBoundItem cast to DataRowView, so the grid
    ''' must stay bound to a DataView.
    ''' </summary>
    Private Sub dgvPrototip_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPrototip.CellContentClick
        'root-ul contine lista cu denumirile capitolelor gasite in fisiere
        Dim listStructura As New ArrayList
        Dim valoareOptiune As String = ""

        'registrul care contine structura tabelara
        Dim drStructura As DataRow

        ' Each column index is looked up by column name, so renaming colExtinsRestrans,
        ' colCheckBox, colButon or colValoare in the designer breaks the routing.
        If (Not IsNothing(e)) Then
            If (e.ColumnIndex = dgvPrototip.Columns("colExtinsRestrans").Index) Then
                drStructura = DirectCast(dgvPrototip.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                extinde_restrange_optiune(drStructura)
            ElseIf (e.ColumnIndex = dgvPrototip.Columns("colCheckBox").Index) Then
                drStructura = DirectCast(dgvPrototip.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                bifareOptiuneCheckBox(drStructura)
            ElseIf (e.ColumnIndex = dgvPrototip.Columns("colButon").Index) Then
                'pentru punerea imaginilor pe grid
                drStructura = DirectCast(dgvPrototip.Rows(e.RowIndex).DataBoundItem, DataRowView).Row

                ' CInt on a DBNull TipOptiune throws, so every bound row needs a type; types not
                ' listed here fall through without action.
                Select Case CInt(drStructura("TipOptiune"))

                    ' Types 4 and 9 take a single .jpg or .bmp path. Cancelling the dialog changes
                    ' nothing and skips the redraw.
                    Case 4, 9
                        Dim ofd As New OpenFileDialog
                        ofd.Multiselect = False
                        ofd.Filter = "Imagine (*.jpg)|*.jpg|Imagine (*.bmp)|*.bmp"

                        Dim optiuneLink As DataRow
                        Dim linkOptiuneClient As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow

                        If (ofd.ShowDialog() = DialogResult.OK) Then
                            ' A row with codFisier -1 stands for the whole group: the path goes
                            ' into the link of each file row in _dtOptiuniPrototip with the same
                            ' codGrupa and codOptiune. For example, group 3, option 12 and file
                            ' rows 5 and 8 update links (12, _codStructura, 5) and (12,
                            ' _codStructura, 8). A row with codOptiune below 0 stores nothing but
                            ' still gets the redraw below.
                            If (CInt(drStructura("codOptiune")) > -1 AndAlso CInt(drStructura("codFisier")) = -1) Then
                                valoareOptiune = ofd.FileName
                                For Each optiuneLink In _dtOptiuniPrototip.Select("codGrupa=" & CLng(drStructura("codGrupa")) & " AND codOptiune=" & CLng(drStructura("codOptiune")) & " AND codFisier<>-1")
                                    'optiuneLink este optiunile de pe fisierele cu modele de optiuni atasate grupului
                                    'linkOptiunClient este linkul care va fi salvat, linkOptiune reprezinta machetele de optiuni
                                    linkOptiuneClient = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drStructura("codOptiune")), _codStructura, CLng(optiuneLink("codFisier")))

                                    ' A file that has no link for this option and structure is
                                    ' skipped; no link row is created here.
                                    If (Not IsNothing(linkOptiuneClient)) Then
                                        linkOptiuneClient("Valoare") = valoareOptiune
                                    End If
                                Next
                            ElseIf (CInt(drStructura("codOptiune")) > -1 AndAlso CInt(drStructura("codFisier")) > -1) Then
                                valoareOptiune = ofd.FileName
                                linkOptiuneClient = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drStructura("codOptiune")), _codStructura, CLng(drStructura("codFisier")))
                                If (Not IsNothing(linkOptiuneClient)) Then
                                    linkOptiuneClient("Valoare") = valoareOptiune
                                End If
                                ' Only the single-file branch marks the grid row as visible; the
                                ' group branch leaves Vizibil as it was.
                                drStructura("Vizibil") = True
                            End If
                            ' Both steps run after all link writes, so the rebuilt grid shows the
                            ' new value.
                            RaiseEvent activareBtnApply()
                            buildGridPrototip()
                        End If


                    ' Type 7 widens the form to at least 800 and puts the splitter 717 pixels
                    ' short of the split container's width; a 1000-wide container gives a distance
                    ' of 283.
                    Case 7
                        If (Me.Width < 800) Then
                            Me.Width = 800
                        End If
                        SplitContainer1.SplitterDistance = SplitContainer1.Width - 717
                        ' Disables the grid, so no other row can be clicked until it is enabled
                        ' again.
                        dgvPrototip.Enabled = False
                        ' A group row loads its own Valoare into the editor; a file row loads the
                        ' stored link's value. If that link is not found, the editor keeps its
                        ' previous text.
                        If (CInt(drStructura("codOptiune")) > -1 AndAlso CInt(drStructura("codFisier")) = -1) Then
                            rtbEditIncheiere.Text = drStructura("Valoare").ToString
                        ElseIf (CInt(drStructura("codOptiune")) > -1 AndAlso CInt(drStructura("codFisier")) > -1) Then
                            Dim linkOptiune As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow

                            linkOptiune = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drStructura("codOptiune")), _codStructura, CLng(drStructura("codFisier")))

                            If (Not IsNothing(linkOptiune)) Then
                                rtbEditIncheiere.Text = linkOptiune("Valoare").ToString
                            End If
                        End If
                        RaiseEvent activareBtnApply()


                    ' Type 11 applies the same width and splitter layout as type 7 but opens the
                    ' header-elements page instead of the text editor.
                    Case 11

                        If (Me.Width < 800) Then
                            Me.Width = 800
                        End If
                        SplitContainer1.SplitterDistance = SplitContainer1.Width - 717
                        tabValoriOptiuni.SelectedTab = pagOptiuniAntet

                        ' Replaces the header-element table with the one for this row's file, even
                        ' when codFisier is -1.
                        incarcaElementeAntet(CLng(drStructura("codFisier")))

                        panDetalii.Height = 310

                        If (panDetalii.Visible = False) Then
                            panDetalii.Visible = True
                        End If


                        RaiseEvent activareBtnApply()

                    ' These types are handled elsewhere, types 8 and 10 by the double-click
                    ' handler.
                    Case 5, 6, 8, 10
                        'do nothing
                End Select

            ElseIf (e.ColumnIndex = dgvPrototip.Columns("colValoare").Index) Then
                drStructura = DirectCast(dgvPrototip.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                ' Tests run in the order 1, 2, 7, 4, 9, each matching either the row's own type or
                ' its related type, and the first match wins. A row with TipOptiune 2 and
                ' TipOptiuneRelationat 1 therefore focuses the numeric box. Type 11 is matched on
                ' the row's own type only.
                If (CInt(drStructura("TipOptiune")) = 1 OrElse CInt(drStructura("TipOptiuneRelationat")) = 1) Then

                    txtValoareNumerica.Select()

                    ' Switches tab only when another page is showing, so the current tab is not
                    ' reselected.
                    If (tabValoriOptiuni.SelectedTab Is pagValoriText = False) Then
                        tabValoriOptiuni.SelectedTab = pagValoriText
                    End If

                    If (panDetalii.Visible = False) Then
                        panDetalii.Visible = True
                    End If

                ElseIf (CInt(drStructura("TipOptiune")) = 2 OrElse CInt(drStructura("TipOptiuneRelationat")) = 2) Then

                    txtValoareText.Select()

                    If (tabValoriOptiuni.SelectedTab Is pagValoriText = False) Then
                        tabValoriOptiuni.SelectedTab = pagValoriText
                    End If

                    If (panDetalii.Visible = False) Then
                        panDetalii.Visible = True
                    End If

                ElseIf (CInt(drStructura("TipOptiune")) = 7 OrElse CInt(drStructura("TipOptiuneRelationat")) = 7) Then

                    rtbEditIncheiere.Select()

                    If (tabValoriOptiuni.SelectedTab Is pagValoriText = False) Then
                        tabValoriOptiuni.SelectedTab = pagValoriText
                    End If
                    ' Unlike the other branches, this sets Visible without testing it first; the
                    ' result is the same.
                    panDetalii.Visible = True

                ElseIf (CInt(drStructura("TipOptiune")) = 4 OrElse CInt(drStructura("TipOptiuneRelationat")) = 4) Then

                    txtValoareText.Select()

                    If (tabValoriOptiuni.SelectedTab Is pagValoriText = False) Then
                        tabValoriOptiuni.SelectedTab = pagValoriText
                    End If

                    If (panDetalii.Visible = False) Then
                        panDetalii.Visible = True
                    End If

                ElseIf (CInt(drStructura("TipOptiune")) = 9 OrElse CInt(drStructura("TipOptiuneRelationat")) = 9) Then

                    rtbTextSiImagine.Select()

                    If (tabValoriOptiuni.SelectedTab Is pagValoriText = False) Then
                        tabValoriOptiuni.SelectedTab = pagValoriText
                    End If

                    If (panDetalii.Visible = False) Then
                        panDetalii.Visible = True
                    End If

                ElseIf (CInt(drStructura("TipOptiune")) = 11) Then

                    If (Me.Width < 800) Then
                        Me.Width = 800
                    End If
                    ' The splitter is only pushed out to 455 and never moved back, unlike the
                    ' button path, which always sets width minus 717.
                    If (SplitContainer1.SplitterDistance < 455) Then
                        SplitContainer1.SplitterDistance = 455
                    End If
                    tabValoriOptiuni.SelectedTab = pagOptiuniAntet

                    panDetalii.Height = 310

                    If (panDetalii.Visible = False) Then
                        panDetalii.Visible = True
                    End If

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' On double-click, the value column opens a colour picker for type 8 or a font picker for type
    ''' 10. The name column toggles expansion, just as a click on the expand column does.
    ''' </summary>
    Private Sub dgvPrototip_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPrototip.CellDoubleClick
        Dim drStructura As DataRow
        Dim valoareOptiune As String

        If (Not IsNothing(e)) Then
            If (e.ColumnIndex = dgvPrototip.Columns("colValoare").Index) Then
                drStructura = DirectCast(dgvPrototip.Rows(e.RowIndex).DataBoundItem, DataRowView).Row


                Select Case CInt(drStructura("TipOptiune"))
                    Case 8
                        ' The stored value goes through Optim.getIntegerValue into
                        ' selectareCuloare, and the integer that comes back is written to the
                        ' links.
                        Dim valoareCuloare As Integer = selectareCuloare(Optim.getIntegerValue(drStructura("Valoare")))

                        Dim linkOptiuneClient As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
                        Dim optiuneLink As DataRow

                        ' Same fan-out as the image case: a group row updates the link of every
                        ' file in its group, while a file row updates its own link and becomes
                        ' visible.
                        If (CInt(drStructura("codOptiune")) > -1 AndAlso CInt(drStructura("codFisier")) = -1) Then
                            For Each optiuneLink In _dtOptiuniPrototip.Select("codGrupa=" & CLng(drStructura("codGrupa")) & " AND codOptiune=" & CLng(drStructura("codOptiune")) & " AND codFisier<>-1")
                                'optiuneLink reprezinta optiunee de pe fisierele cu modele de optiuni atasate grupului
                                'linkOptiunClient este linkul care va fi salvat, linkOptiune reprezinta machetele de optiuni
                                linkOptiuneClient = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drStructura("codOptiune")), _codStructura, CLng(optiuneLink("codFisier")))

                                If (Not IsNothing(linkOptiuneClient)) Then
                                    linkOptiuneClient("Valoare") = valoareCuloare
                                End If
                            Next
                        ElseIf (CInt(drStructura("codOptiune")) > -1 AndAlso CInt(drStructura("codFisier")) > -1) Then
                            linkOptiuneClient = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drStructura("codOptiune")), _codStructura, CLng(drStructura("codFisier")))
                            If (Not IsNothing(linkOptiuneClient)) Then
                                linkOptiuneClient("Valoare") = valoareCuloare
                            End If
                            drStructura("Vizibil") = True
                        End If
                        ' Raised even when codOptiune is negative and nothing was stored.
                        RaiseEvent activareBtnApply()
                        buildGridPrototip()
                    Case 10

                        ' The current Valoare text seeds the font picker, and the string it
                        ' returns is stored as is.
                        valoareOptiune = selectareFont(drStructura("Valoare").ToString)

                        Dim linkOptiuneClient As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
                        Dim optiuneLink As DataRow

                        If (CInt(drStructura("codOptiune")) > -1 AndAlso CInt(drStructura("codFisier")) = -1) Then
                            For Each optiuneLink In _dtOptiuniPrototip.Select("codGrupa=" & CLng(drStructura("codGrupa")) & " AND codOptiune=" & CLng(drStructura("codOptiune")) & " AND codFisier<>-1")
                                'optiuneLink reprezinta optiunee de pe fisierele cu modele de optiuni atasate grupului
                                'linkOptiunClient este linkul care va fi salvat, linkOptiune reprezinta machetele de optiuni
                                linkOptiuneClient = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drStructura("codOptiune")), _codStructura, CLng(optiuneLink("codFisier")))

                                If (Not IsNothing(linkOptiuneClient)) Then
                                    linkOptiuneClient("Valoare") = valoareOptiune
                                End If
                            Next
                        ElseIf (CInt(drStructura("codOptiune")) > -1 AndAlso CInt(drStructura("codFisier")) > -1) Then
                            linkOptiuneClient = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drStructura("codOptiune")), _codStructura, CLng(drStructura("codFisier")))
                            If (Not IsNothing(linkOptiuneClient)) Then
                                linkOptiuneClient("Valoare") = valoareOptiune
                            End If
                            drStructura("Vizibil") = True
                        End If
                        RaiseEvent activareBtnApply()
                        buildGridPrototip()
                    ' Type 9 rows take their image through the button column instead.
                    Case 9
                        'do nothing
                End Select

            ElseIf (e.ColumnIndex = dgvPrototip.Columns("colDenumire").Index) Then
                drStructura = DirectCast(dgvPrototip.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                extinde_restrange_optiune(drStructura)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the panel and every editor, then lets each type section show what fits. The sections
    ''' are separate Ifs, so one row can show several editors, and later sections overwrite
    ''' txtValoareText. For example, TipOptiune 2 with TipOptiuneRelationat 4 ends showing the
    ''' related path, read-only, under the label "Calea:".
    ''' </summary>
    Private Sub dgvPrototip_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim drStructura As DataRow

        ' Does nothing when the grid has no current row, as when it is empty.
        If (Not IsNothing(CType(sender, DataGridView).CurrentRow)) Then
            ' Marks the whole current row as selected, not just the cell.
            dgvPrototip.CurrentRow.Selected = True

            'panou detalii_________________________________________________________
            panDetalii.Visible = False

            ' Every editor starts hidden so that none left over from the previous row stays
            ' visible.
            lblValoareText.Visible = False
            txtValoareText.Visible = False

            lblValoareNumerica.Visible = False
            txtValoareNumerica.Visible = False

            btnDeschideImagine.Visible = False
            picImagine.Visible = False

            lblIncheiere.Visible = False
            rtbEditIncheiere.Visible = False

            lblTextSiImagine.Visible = False
            rtbTextSiImagine.Visible = False

            ' The row is read through the sender's current row index, so it matches the row just
            ' made current.
            drStructura = DirectCast(dgvPrototip.Rows(CType(sender, DataGridView).CurrentRow.Index).DataBoundItem, DataRowView).Row

            'OPTIUNI TEXT_________________________________________________________
            If (CInt(drStructura("TipOptiune")) = 2) Then
                txtValoareText.Text = drStructura("Valoare").ToString
                txtValoareText.Visible = True
                ' ReadOnly is set on each visit because the image sections below reuse this same
                ' box as read-only.
                txtValoareText.ReadOnly = False

                lblValoareText.Text = "Text:"
                lblValoareText.Visible = True

            ElseIf (CInt(drStructura("TipOptiuneRelationat")) = 2) Then
                txtValoareText.Text = drStructura("ValoareRelationat").ToString
                txtValoareText.Visible = True
                txtValoareText.ReadOnly = False

                lblValoareText.Text = "Text:"
                lblValoareText.Visible = True
            End If


            'OPTIUNI NUMRIC_______________________________________________________
            If (CInt(drStructura("TipOptiune")) = 1) Then
                txtValoareNumerica.Text = drStructura("Valoare").ToString
                txtValoareNumerica.Visible = True

                lblValoareNumerica.Visible = True

            ElseIf (CInt(drStructura("TipOptiuneRelationat")) = 1) Then
                ' The related value is shown only when the row's own type is not numeric.
                txtValoareNumerica.Text = drStructura("ValoareRelationat").ToString
                txtValoareNumerica.Visible = True

                lblValoareNumerica.Visible = True
            End If


            'OPTIUNI IMAGINE_________________________________________________________
            If (CInt(drStructura("TipOptiune")) = 4) Then
                txtValoareText.Text = drStructura("Valoare").ToString
                txtValoareText.Visible = True
                txtValoareText.ReadOnly = True

                btnDeschideImagine.Visible = True

                lblValoareText.Text = "Calea:"
                lblValoareText.Visible = True

                ' The preview shows only for a non-blank path that exists on disk; otherwise the
                ' path text shows with no image.
                If (txtValoareText.Text.Trim <> "" AndAlso IO.File.Exists(txtValoareText.Text)) Then
                    picImagine.ImageLocation = txtValoareText.Text
                    picImagine.Visible = True
                Else
                    picImagine.Visible = False
                End If

            ElseIf (CInt(drStructura("TipOptiuneRelationat")) = 4) Then

                txtValoareText.Text = drStructura("ValoareRelationat").ToString
                txtValoareText.Visible = True
                txtValoareText.ReadOnly = True

                btnDeschideImagine.Visible = True

                lblValoareText.Text = "Calea:"
                lblValoareText.Visible = True

                If (txtValoareText.Text.Trim <> "" AndAlso IO.File.Exists(txtValoareText.Text)) Then
                    picImagine.ImageLocation = txtValoareText.Text
                    picImagine.Visible = True
                Else
                    picImagine.Visible = False
                End If

            End If

            'OPTIUNI INCHEIERE______________________________________________________
            If (CInt(drStructura("TipOptiune")) = 7) Then
                rtbEditIncheiere.Text = drStructura("Valoare").ToString
                lblIncheiere.Visible = True
                rtbEditIncheiere.Visible = True

            ElseIf (CInt(drStructura("TipOptiuneRelationat")) = 7) Then
                rtbEditIncheiere.Text = drStructura("ValoareRelationat").ToString
                lblIncheiere.Visible = True
                rtbEditIncheiere.Visible = True
            End If

            'OPTIUNI FORMAT ANTET EXCEL_____________________________________________________
            If (CInt(drStructura("TipOptiune")) = 11) Then

                ' Only loads the header elements. The panel, hidden above, stays hidden after this
                ' handler.
                incarcaElementeAntet(CLng(drStructura("codFisier")))

            End If

            If (CInt(drStructura("TipOptiune")) = 9) Then
                rtbTextSiImagine.Text = drStructura("Valoare").ToString
                lblTextSiImagine.Visible = True
                rtbTextSiImagine.Visible = True

                btnDeschideImagine.Visible = True

                ' The whole rich-text content is treated as the image path, so any extra text
                ' means File.Exists fails and the preview stays hidden.
                If (rtbTextSiImagine.Text.Trim <> "" AndAlso IO.File.Exists(rtbTextSiImagine.Text)) Then
                    picImagine.ImageLocation = rtbTextSiImagine.Text
                    picImagine.Visible = True
                Else
                    picImagine.Visible = False
                End If

            ElseIf (CInt(drStructura("TipOptiuneRelationat")) = 9) Then
                rtbTextSiImagine.Text = drStructura("ValoareRelationat").ToString
                lblTextSiImagine.Visible = True
                rtbTextSiImagine.Visible = True
                btnDeschideImagine.Visible = True

                If (rtbTextSiImagine.Text.Trim <> "" AndAlso IO.File.Exists(rtbTextSiImagine.Text)) Then
                    picImagine.ImageLocation = rtbTextSiImagine.Text
                    picImagine.Visible = True
                Else
                    picImagine.Visible = False
                End If
            End If

        End If
    End Sub

    Private Sub dgvPrototip_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvPrototip.MouseDown
        ' The sender and the mouse arguments are handed unchanged to
        ' utilControale.DataGridViewClicDreapta.
        utilControale.DataGridViewClicDreapta(sender, e)
    End Sub



#End Region


#Region "elemente antet"

    ''' <summary>
    ''' Rebuilds the header-element table for one file. The grid is unbound first, so it never shows
    ''' the old table while the new one is loaded.
    ''' </summary>
    Private Sub incarcaElementeAntet(ByVal codFisier As Long)
        dgvOptiuniAntet.DataSource = Nothing
        _dtElemeteAntet = New DSRapoarte.ElementeAntetRaportDataTable

        Dim adpElemente As System.Data.SqlClient.SqlDataAdapter
        Dim sSql As String = ""

        ' The adapter is built with empty text, which still creates its SelectCommand; the real
        ' query is assigned to it before Fill.
        adpElemente = New System.Data.SqlClient.SqlDataAdapter(sSql, GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        ' codFisier is inlined as a constant column, so every row carries its file, and Vizibil
        ' starts false with an empty DenumireElement. The visibility code is the parent's own code
        ' when its tip is 3. The name code is the parent's own code when it has no dependency, or
        ' the dependent option's code when that one's tip is 7. Because of the LEFT JOINs, a
        ' parent with two dependents yields two rows.
        sSql = " SELECT " & codFisier.ToString & " As codFisier, OP.Pozitie, OP.Denumire As TipElement, '' AS DenumireElement, CAST(0 as Bit) As Vizibil, " & vbCrLf & _
            "        (CASE WHEN OP.tip=3 THEN OP.codOptiune ELSE NULL END) As codOptiuneVizibilitateElement, " & vbCrLf & _
            "        (CASE WHEN D.codOptiuneParinte IS NULL  " & vbCrLf & _
            "                   THEN (CASE WHEN OP.tip=7 THEN OP.codOptiune ELSE NULL END) " & vbCrLf & _
            "                   ELSE (CASE WHEN OS.tip=7 THEN OS.codOptiune ELSE NULL END) " & vbCrLf & _
            "                   END)  As codOptiuneDenumireElement  " & vbCrLf & _
            " FROM OptiuniRap OP " & vbCrLf & _
            "        LEFT JOIN DependenteSablonOptiuniRaportare D " & vbCrLf & _
            "            ON OP.codOptiune=D.codOptiuneParinte" & vbCrLf & _
            "       LEFT JOIN OptiuniRap                       OS" & vbCrLf & _
            "            ON D.codOptiune=OS.codOptiune" & vbCrLf & _
            " WHERE OP.Vizibil=1 AND OP.TipOptiune LIKE '%_EANT_%'"
        ' In SQL LIKE, each underscore matches exactly one character, so a TipOptiune matches only
        ' with at least one character before and after EANT.
        adpElemente.SelectCommand.CommandText = sSql
        adpElemente.Fill(_dtElemeteAntet)

        ' Runs after Fill and before binding, so it works on the freshly loaded rows.
        incarcaDenumireVizibilitateElementeAntet(codFisier)

        ' Sorts the table's DefaultView by Pozitie; the grid then binds to the table and shows
        ' rows in that order.
        _dtElemeteAntet.DefaultView.Sort = "Pozitie"
        ' With auto-generation off, only the designer-defined columns appear, filled by their
        ' DataPropertyName.
        dgvOptiuniAntet.AutoGenerateColumns = False
        dgvOptiuniAntet.DataSource = _dtElemeteAntet
    End Sub


#End Region

End Class
