' Loads, reorders and saves the report header elements, meaning each element's display name,
' position and visibility, and handles keyboard toggling and navigation in the prototype options
' grid. Values come either from the prototype options table or from the link table keyed by
' option, structure and file. A codFisier of -1 addresses an option across all files, and any
' other value addresses one file. The shared flag _ColumnChanging_modificareInterna marks position
' writes made by the code itself, so the ColumnChanging handler renumbers only after user edits.
' Option Compare Text makes every "=" string comparison below case-insensitive.
Option Compare Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports GarneTo
Partial Public Class frmOptiuniRaportareNew
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills DenumireElement, Pozitie and Vizibil for every header-element row. With codFisier -1
    ''' the name is taken from the prototype table: first the Valoare of a matching codOptiune,
    ''' otherwise the ValoareRelationat of a matching codOptiuneRelationat. For any other file the
    ''' name comes from the link row found by its composite key. A null link Pozitie falls back to
    ''' the row's current Pozitie.
    ''' </summary>
    Private Sub incarcaDenumireVizibilitateElementeAntet(ByVal codFisier As Int64)
        Try
            ' The flag stays set for the whole loop, and Finally clears it even after an
            ' exception. This keeps the Pozitie assignments below from being taken as user moves
            ' that would shift the other rows.
            Me._ColumnChanging_modificareInterna = True
            For Each _row As DataRow In _dtElemeteAntet.Rows 'cautam denumrile si vizibilitatile
                If codFisier = -1 Then 'cand codFisier=-1 e caz special. extrag denumirea si vizi posibila din tabela de optiuni
                    ' Direct option codes take precedence over related ones. If neither matches,
                    ' the row's name and position are left as they were.
                    If _dtOptiuniPrototip.Select("codOptiune=" & _row.Item("codOptiuneDenumireElement").ToString()).Length > 0 Then 'caut pozitie si denumire valori ale optiunilor
                        _row.Item("DenumireElement") = Utilitare.Optim.getStringValue(_dtOptiuniPrototip.Select("codOptiune=" & _row.Item("codOptiuneDenumireElement").ToString())(0)("Valoare"))
                        ' No codFisier filter is applied here, so a link row of any file for this
                        ' option and structure matches, and the first one supplies the position.
                        If Me.DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & Utilitare.Optim.getLongValue(_row.Item("codOptiuneDenumireElement")).ToString() & _
                            " AND codStructura=" & Me._codStructura.ToString).Length > 0 Then
                            _row.Item("Pozitie") = Utilitare.Optim.getLongValue(Me.DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & Utilitare.Optim.getLongValue(_row.Item("codOptiuneDenumireElement")).ToString() & _
                            " AND codStructura=" & Me._codStructura.ToString)(0).Item("Pozitie"), Utilitare.Optim.getLongValue(_row.Item("Pozitie")))
                        Else
                            _row.Item("Pozitie") = Utilitare.Optim.getLongValue(_row.Item("Pozitie"))
                        End If
                    ElseIf _dtOptiuniPrototip.Select("codOptiuneRelationat=" & _row.Item("codOptiuneDenumireElement").ToString()).Length > 0 Then
                        _row.Item("DenumireElement") = Utilitare.Optim.getStringValue(_dtOptiuniPrototip.Select("codOptiuneRelationat=" & _row.Item("codOptiuneDenumireElement").ToString())(0)("ValoareRelationat"))
                        If Me.DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & Utilitare.Optim.getLongValue(_row.Item("codOptiuneDenumireElement")).ToString() & _
                            " AND codStructura=" & Me._codStructura.ToString).Length > 0 Then
                            _row.Item("Pozitie") = Utilitare.Optim.getLongValue(Me.DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & Utilitare.Optim.getLongValue(_row.Item("codOptiuneDenumireElement")).ToString() & _
                                 " AND codStructura=" & Me._codStructura.ToString)(0).Item("Pozitie"), Utilitare.Optim.getLongValue(_row.Item("Pozitie")))
                        Else
                            _row.Item("Pozitie") = Utilitare.Optim.getLongValue(_row.Item("Pozitie"))
                        End If
                    End If
                    ' Visibility rules for the -1 case: with no visibility option the element is
                    ' shown. With an option absent from the prototype table it is hidden.
                    ' Otherwise the option's Valoare is converted to Boolean.
                    If Not IsDBNull(_row.Item("codOptiuneVizibilitateElement")) Then
                        If _dtOptiuniPrototip.Select("codOptiune=" & _row.Item("codOptiuneVizibilitateElement").ToString()).Length > 0 Then 'caut vizibilitate
                            _row.Item("Vizibil") = Utilitare.Optim.getBoolValue(_dtOptiuniPrototip.Select("codOptiune=" & _row.Item("codOptiuneVizibilitateElement").ToString())(0)("Valoare"))
                        Else
                            _row.Item("Vizibil") = False
                        End If
                    Else
                        _row.Item("Vizibil") = True
                    End If

                Else 'cazul normal (codFisier<>-1)
                    ' Find uses the composite primary key (codOptiune, codStructura, codFisier).
                    ' When no link row exists, the name and position keep their current values.
                    Dim rLinkT As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
                    rLinkT = Me.DsRapoarte1.Link_OptiuniRaportare_Structura. _
                         FindBycodOptiunecodStructuracodFisier(CLng(_row!codOptiuneDenumireElement), _
                            Me._codStructura, codFisier)
                    If Not IsNothing(rLinkT) Then
                        _row!DenumireElement = Utilitare.Optim.getStringValue(rLinkT!Valoare)
                        _row!Pozitie = Utilitare.Optim.getLongValue(rLinkT!Pozitie, Utilitare.Optim.getLongValue(_row!Pozitie))

                    End If

                    ' This lookup filters on the row's own codFisier column rather than the
                    ' codFisier argument. A missing link row leaves the element visible, unlike
                    ' the -1 case, where a missing option hides it.
                    If Me.DsRapoarte1.Link_OptiuniRaportare_Structura. _
                   Select("codOptiune=" &
                    Utilitare.Optim.getLongValue(_row.Item("codOptiuneVizibilitateElement")) & _
                  " AND codStructura=" & Me._codStructura.ToString & _
                  " AND codFisier=" & _row.Item("codFisier").ToString).Length > 0 Then
                        Dim rLink As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
                        rLink = Me.DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier( _
                            Utilitare.Optim.getLongValue(_row.Item("codOptiuneVizibilitateElement")), Me._codStructura, CLng(_row.Item("codFisier")))
                        _row!Vizibil = Utilitare.Optim.getBoolValue(rLink!Valoare)

                    Else
                        _row!Vizibil = True
                    End If
                End If
            Next
        Finally
            Me._ColumnChanging_modificareInterna = False
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of the load: copies each element's name, visibility and position into the matching
    ''' link rows. The file code is read from the first row, so the table must hold at least one
    ''' row, and that code is applied to every row. Under -1 the filters omit codFisier, so each
    ''' file's link row for the option and structure gets the same value. For example, renaming an
    ''' element updates the rows of files 1 and 2 alike.
    ''' </summary>
    Private Sub salvareElementeAntet() 'salveaza denumirea si vizibilitatea
        Dim _cazulNormal As Boolean = False
        Dim valCodFisier As Long
        valCodFisier = Utilitare.Optim.getLongValue(Me._dtElemeteAntet.Select()(0)!codFisier)
        _cazulNormal = True
        For Each r As DataRow In _dtElemeteAntet.Select
            If valCodFisier = -1 Then
                ' A code of -1, which is also the default handed to getLongValue, means the row
                ' has no name option, so it is skipped.
                If Utilitare.Optim.getLongValue(r!codOptiuneDenumireElement, -1) <> -1 Then
                    For Each rLink As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow In _
                    Me.DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & Utilitare.Optim.getLongValue(r!codOptiuneDenumireElement).ToString & " AND codStructura=" & Me._codStructura.ToString)
                        rLink!Valoare = Utilitare.Optim.getStringValue(r!DenumireElement)
                        rLink!Pozitie = Utilitare.Optim.getLongValue(r!Pozitie)
                    Next
                End If
                If Utilitare.Optim.getLongValue(r!codOptiuneVizibilitateElement, -1) <> -1 Then
                    For Each rLink As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow In _
                    Me.DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & Utilitare.Optim.getLongValue(r!codOptiuneVizibilitateElement).ToString & " AND codStructura=" & Me._codStructura.ToString)
                        ' Visibility is stored as a Boolean in the same Valoare column that holds
                        ' names, and the element's position is also copied onto the visibility
                        ' link row.
                        rLink!Valoare = Utilitare.Optim.getBoolValue(r!Vizibil)
                        rLink!Pozitie = Utilitare.Optim.getLongValue(r!Pozitie)
                    Next
                End If
            Else
                If Utilitare.Optim.getLongValue(r!codOptiuneDenumireElement, -1) <> -1 Then
                    For Each rLink As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow In _
                    Me.DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & Utilitare.Optim.getLongValue(r!codOptiuneDenumireElement).ToString & _
                    " AND codStructura=" & Me._codStructura.ToString & _
                    " AND codFisier=" & valCodFisier.ToString)
                        rLink!Valoare = Utilitare.Optim.getStringValue(r!DenumireElement)
                        rLink!Pozitie = Utilitare.Optim.getLongValue(r!Pozitie)
                    Next
                End If
                'daca optiunea de vizibilitate = -1 atunci daca denumirea e setata pe codFisier=-1 va fi este vizibila , daca e setata pe codFisier<>-1 nu este vizibila ,pe denumire nu conteaza valoarea codeFisier
                'sunt cazuri cand apare eroarea la adaugare (null value) cauza:pozitia nu a fost setata in modul curent

                If Utilitare.Optim.getLongValue(r!codOptiuneVizibilitateElement, -1) <> -1 Then
                    For Each rLink As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow In _
                    Me.DsRapoarte1.Link_OptiuniRaportare_Structura.Select("codOptiune=" & Utilitare.Optim.getLongValue(r!codOptiuneVizibilitateElement).ToString & _
                    " AND codStructura=" & Me._codStructura.ToString & _
                    " AND codFisier=" & valCodFisier.ToString)
                        rLink!Valoare = Utilitare.Optim.getBoolValue(r!Vizibil)
                        rLink!Pozitie = Utilitare.Optim.getLongValue(r!Pozitie)
                    Next
                End If
            End If
        Next
        ' _cazulNormal is set True before the loop, so this block runs after every completed save.
        ' BeginInvoke queues buildGridPrototip on the grid's UI thread, so the rebuild runs only
        ' after the current handler returns.
        If _cazulNormal Then
            RaiseEvent activareBtnApply()
            Dim ds As New setBuildGridPrototip(AddressOf Me.buildGridPrototip)
            Me.dgvPrototip.BeginInvoke(ds)
        End If
    End Sub

    ''' <summary>
    ''' Keeps positions contiguous when the user edits one element's Pozitie, by shifting the rows
    ''' between the old and new slot one step. Example: with positions 1..5, moving the row at 2 to
    ''' 4 selects rows in (2,4], i.e. 3 and 4, which drop to 2 and 3, and the edited row takes 4.
    ''' Moving 4 to 2 raises rows 2 and 3 to 3 and 4. The edited row is never selected, since oldId
    ''' lies outside both ranges.
    ''' </summary>
    Private Sub ElementeAntetRaportDataTable_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtElemeteAntet.ColumnChanging
        ' Is compares object references, so this exits only when the proposed value is the very
        ' same object. Equal values held in different objects still go on to the checks below.
        If e.Row.Item(e.Column.ColumnName) Is e.ProposedValue Then
            Exit Sub
        End If
        ' Assigning r!Pozitie below raises ColumnChanging again for each shifted row. The flag
        ' stops those nested calls, and positions set during loading, from renumbering anything.
        If e.Column.ColumnName = Me._dtElemeteAntet.PozitieColumn.ColumnName AndAlso Not Me._ColumnChanging_modificareInterna Then
            Try
                _ColumnChanging_modificareInterna = True
                'trebuie sa re-atribui idu-rile si validitatile antete.ex: daca schimbi Pozitie si ea devine = Pozitie elem din care se muta
                Dim newId As Long = Utilitare.Optim.getLongValue(e.ProposedValue)
                Dim oldId As Long = Utilitare.Optim.getLongValue(e.Row.Item(e.Column.ColumnName))
                If newId > oldId Then
                    For Each r As DSRapoarte.ElementeAntetRaportRow In _dtElemeteAntet.Select("Pozitie>" & oldId & " AND Pozitie<=" & newId)
                        r!Pozitie = Utilitare.Optim.getLongValue(r!Pozitie) - 1
                    Next
                ElseIf newId < oldId Then
                    For Each r As DSRapoarte.ElementeAntetRaportRow In _dtElemeteAntet.Select("Pozitie>=" & newId & " AND Pozitie<" & oldId)
                        r!Pozitie = Utilitare.Optim.getLongValue(r!Pozitie) + 1
                    Next
                End If
            Finally
                Me._ColumnChanging_modificareInterna = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Toggles a check-box option for the given grid row. For a direct check option with codFisier
    ''' -1, the row's current value is inverted into the link rows of every file listed in the
    ''' prototype table under the same group and option. With a specific file, only that file's link
    ''' row is toggled and the row is marked visible. The related option is handled this way only
    ''' when the direct type is not a check.
    ''' </summary>
    Private Sub bifareOptiuneCheckBox(ByVal drLinie As DataRow)
        If CInt(drLinie.Item("TipOptiune")) = TipOptiune.optiune_tip_check Then
            If CInt(drLinie.Item("codOptiune")) > -1 AndAlso CInt(drLinie.Item("codFisier")) = -1 Then 'Denumie fisier de antet raport
                Dim valoare = drLinie.Item("Valoare")
                For Each r As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(drLinie.Item("codGrupa"), Long).ToString & " AND codOptiune=" & CType(drLinie.Item("codOptiune"), Long).ToString & " AND codFisier<>-1")
                    Dim rTabel = Me.DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drLinie.Item("codOptiune")), Me._codStructura, CLng(r.Item("codFisier")))
                    If Not IsNothing(rTabel) Then
                        ' "False" and "Nedefinit" both count as unchecked and become True, and any
                        ' other value becomes False. Under Option Compare Text, "false" also
                        ' matches.
                        If valoare.ToString = "False" OrElse valoare.ToString = "Nedefinit" Then
                            rTabel!Valoare = True
                        Else
                            rTabel!Valoare = False
                        End If
                    End If
                Next
            ElseIf CInt(drLinie.Item("codOptiune")) > -1 AndAlso CInt(drLinie.Item("codFisier")) > -1 Then
                'Denumire componenta din fisierele de antet
                Dim rLink As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
                rLink = Me.DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drLinie!codOptiune), Me._codStructura, CLng(drLinie!codFisier))
                If Not IsNothing(rLink) Then
                    If rLink!Valoare.ToString = "False" OrElse rLink!Valoare.ToString = "Nedefinit" Then
                        rLink!Valoare = True
                    Else
                        rLink!Valoare = False
                    End If
                End If
                drLinie!Vizibil = True
            End If
        ElseIf CInt(drLinie.Item("TipOptiuneRelationat")) = TipOptiune.optiune_tip_check Then 'daca valoare selection creaza o lista cu valorile
            If CInt(drLinie.Item("codOptiuneRelationat")) > -1 AndAlso CInt(drLinie.Item("codFisier")) = -1 Then 'Denumie fisier de antet raport
                Dim valoare = drLinie.Item("ValoareRelationat")
                For Each r As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(drLinie.Item("codGrupa"), Long).ToString & " AND codOptiuneRelationat=" & CType(drLinie.Item("codOptiuneRelationat"), Long).ToString & " AND codFisier<>-1")
                    ' Only in the related branch are the per-file prototype rows updated as well
                    ' as the link rows.
                    r("ValoareRelationat") = CBool(IIf(valoare.ToString = "False" Or valoare.ToString = "Nedefinit", True, False))
                    Dim rTabel = Me.DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drLinie.Item("codOptiuneRelationat")), Me._codStructura, CLng(r.Item("codFisier")))
                    If Not IsNothing(rTabel) Then
                        If valoare.ToString = "False" OrElse valoare.ToString = "Nedefinit" Then
                            rTabel!Valoare = True
                        Else
                            rTabel!Valoare = False
                        End If
                    End If
                Next
            ElseIf CInt(drLinie.Item("codOptiuneRelationat")) > -1 AndAlso CInt(drLinie.Item("codFisier")) > -1 Then
                'Denumire componenta din fisierele de antet
                Dim rLink As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow
                rLink = Me.DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CLng(drLinie("codOptiuneRelationat")), Me._codStructura, CLng(drLinie!codFisier))
                If Not IsNothing(rLink) Then
                    If rLink!Valoare.ToString = "False" OrElse rLink!Valoare.ToString = "Nedefinit" Then
                        rLink!Valoare = True
                    Else
                        rLink!Valoare = False
                    End If
                End If
                drLinie!Vizibil = True
            End If
        End If
        ' Here the grid is rebuilt synchronously, whereas salvareElementeAntet defers the rebuild
        ' with BeginInvoke.
        RaiseEvent activareBtnApply()
        buildGridPrototip()
    End Sub

#Region "f"
    ''' <summary>
    ''' Because this handler exists, even with an empty body, the DataGridView does not show its
    ''' default error dialog when a cell value fails to format or commit.
    ''' </summary>
    Private Sub dgvPrototip_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvPrototip.DataError

    End Sub
#End Region
    ''' <summary>
    ''' Routes keys by the Name of componentaSelectata. Enter and Space do their work and then still
    ''' pass the key to the base processing. Tab on the grid returns True for the listed option
    ''' types, which consumes the key so the form's normal Tab focus move does not follow.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData
            Case Keys.Enter
                Select Case componentaSelectata.Name
                    Case Me.dgvPrototip.Name
                        ' The grid must have a current row bound to a DataRowView, or this cast
                        ' fails.
                        Dim drLinie = CType(Me.dgvPrototip.CurrentRow.DataBoundItem, DataRowView).Row
                        extinde_restrange_optiune(drLinie)
                    Case Me.txtValoareText.Name
                        Dim drLinie1 = CType(Me.dgvPrototip.CurrentRow.DataBoundItem, DataRowView).Row
                        ' Pressing Enter in the text box commits the value by running the same
                        ' handler that runs when focus leaves the box.
                        txtValoareText_Leave(Me.txtValoareText, New System.EventArgs)
                End Select
            Case Keys.Space
                Select Case componentaSelectata.Name
                    Case Me.dgvPrototip.Name
                        Dim drLinie = CType(Me.dgvPrototip.CurrentRow.DataBoundItem, DataRowView).Row
                        ' Space toggles only check options. For any other type the key goes on
                        ' unchanged to the base processing.
                        If CInt(drLinie.Item("TipOptiune")) = TipOptiune.optiune_tip_check OrElse CInt(drLinie.Item("TipOptiuneRelationat")) = TipOptiune.optiune_tip_check Then
                            bifareOptiuneCheckBox(drLinie)
                        End If
                End Select
            Case Keys.Tab
                Select Case componentaSelectata.Name
                    Case Me.dgvPrototip.Name
                        Dim drLinie = CType(Me.dgvPrototip.CurrentRow.DataBoundItem, DataRowView).Row
                        ' Value and collection options focus the numeric box, text and date
                        ' options the text box, closing-edit options rtbEditIncheiere, and
                        ' text-with-image options rtbTextSiImagine. Each branch also selects
                        ' pagValoriText and shows panDetalii. Types not listed fall through to the
                        ' base Tab handling.
                        If CInt(drLinie.Item("TipOptiune")) = TipOptiune.optiune_tip_valoare OrElse CInt(drLinie.Item("TipOptiune")) = TipOptiune.optiune_tip_optiune_colectie OrElse _
                        CInt(drLinie.Item("TipOptiuneRelationat")) = TipOptiune.optiune_tip_valoare OrElse CInt(drLinie.Item("TipOptiuneRelationat")) = TipOptiune.optiune_tip_optiune_colectie Then
                            Me.txtValoareNumerica.Select()
                            If Me.tabValoriOptiuni.SelectedTab IsNot Me.pagValoriText Then
                                Me.tabValoriOptiuni.SelectedTab = Me.pagValoriText
                            End If
                            If Me.panDetalii.Visible = False Then
                                Me.panDetalii.Visible = True
                            End If
                            Return True
                        ElseIf CInt(drLinie.Item("TipOptiune")) = TipOptiune.optiune_tip_text OrElse CInt(drLinie.Item("TipOptiuneRelationat")) = TipOptiune.optiune_tip_text Then
                            Me.txtValoareText.Select()
                            If Me.tabValoriOptiuni.SelectedTab IsNot Me.pagValoriText Then
                                Me.tabValoriOptiuni.SelectedTab = Me.pagValoriText
                            End If
                            If Me.panDetalii.Visible = False Then
                                Me.panDetalii.Visible = True
                            End If
                            Return True
                        ElseIf CInt(drLinie.Item("TipOptiune")) = TipOptiune.optiune_tip_editare_incheiere OrElse CInt(drLinie.Item("TipOptiuneRelationat")) = TipOptiune.optiune_tip_editare_incheiere Then
                            Me.rtbEditIncheiere.Select()
                            If Me.tabValoriOptiuni.SelectedTab IsNot Me.pagValoriText Then
                                Me.tabValoriOptiuni.SelectedTab = Me.pagValoriText
                            End If
                            If Me.panDetalii.Visible = False Then
                                Me.panDetalii.Visible = True
                            End If
                            Return True
                        ElseIf CInt(drLinie.Item("TipOptiune")) = TipOptiune.optiune_tip_data OrElse CInt(drLinie.Item("TipOptiuneRelationat")) = TipOptiune.optiune_tip_data Then
                            Me.txtValoareText.Select()
                            If Me.tabValoriOptiuni.SelectedTab IsNot Me.pagValoriText Then
                                Me.tabValoriOptiuni.SelectedTab = Me.pagValoriText
                            End If
                            If Me.panDetalii.Visible = False Then
                                Me.panDetalii.Visible = True
                            End If
                            Return True
                        ElseIf CInt(drLinie.Item("TipOptiune")) = TipOptiune.optiune_text_imagine OrElse CInt(drLinie.Item("TipOptiuneRelationat")) = TipOptiune.optiune_text_imagine Then
                            Me.rtbTextSiImagine.Select()
                            If Me.tabValoriOptiuni.SelectedTab IsNot Me.pagValoriText Then
                                Me.tabValoriOptiuni.SelectedTab = Me.pagValoriText
                            End If
                            If Me.panDetalii.Visible = False Then
                                Me.panDetalii.Visible = True
                            End If
                            Return True
                        End If

                End Select
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class
