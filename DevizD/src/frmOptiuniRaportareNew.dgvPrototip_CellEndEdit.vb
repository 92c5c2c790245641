' Keeps an option's value in step between the prototype grid rows in _dtOptiuniPrototip and the
' Link_OptiuniRaportare_Structura rows of DsRapoarte1 for the structure _codStructura. Both
' handlers read the grid's bound DataRow and first decide whether it is a general row (codFisier =
' -1) or a per-file row. A general row's value is copied to every matching per-file row. A
' per-file row is updated alone and marked Vizibil. After any change, each handler raises
' activareBtnApply and then rebuilds the grid through buildGridPrototip. Option Compare Text makes
' the string comparisons below ignore case.
Option Compare Text

Imports Microsoft.Office.Interop
Imports GarneTo.Utilitare
Imports System.ComponentModel.Design
Imports System.IO
Imports System.Data

Partial Public Class frmOptiuniRaportareNew
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles committed edits in colValoare only when the row's TipOptiune or TipOptiuneRelationat
    ''' is 5; edits to any other column or type change nothing here.
    ''' </summary>
    Private Sub dgvPrototip_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvPrototip.CellEndEdit
        Dim dr As DataRow
        Dim strDenumireCxp As String = ""
        Dim al As New ArrayList
        ' Set only when a type 5 branch is entered, so that the apply event and the grid rebuild
        ' happen only for edits this handler owns.
        Dim raportProcesat As Boolean = False
        ' Guards against a call with no event arguments, for example a direct call from code.
        If Not IsNothing(e) Then
            If e.ColumnIndex = dgvPrototip.Columns("colValoare").Index Then

                ' The grid is bound through a DataView, so DataBoundItem is a DataRowView whose
                ' Row is the prototype row that was just edited; any other binding makes this cast
                ' throw.
                dr = CType(CType(dgvPrototip.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, DataRow)

                ' TipOptiune is tested before TipOptiuneRelationat, so a row where both are 5 is
                ' handled only as a main option.
                If CType(dr.Item("TipOptiune"), Integer) = 5 Then
                    raportProcesat = True
                    ' codFisier = -1 marks the row that applies to all files of the option; a
                    ' codOptiune below 0 matches neither branch and only sets raportProcesat.
                    If CType(dr.Item("codOptiune"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) = -1 Then

                        Dim valoare As Object

                        valoare = dgvPrototip.Item(e.ColumnIndex, e.RowIndex).Value

                        ' The filter is built from Long values, so it stays a numeric expression;
                        ' for example, codGrupa 3 and codOptiune 12 give "codGrupa=3 AND
                        ' codOptiune=12 AND codFisier<>-1", which selects every per-file row of
                        ' that option.
                        For Each drRapoarte As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(dr.Item("codGrupa"), Long) & " AND codOptiune=" & CType(dr.Item("codOptiune"), Long) & " AND codFisier<>-1")

                            Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = Nothing

                            ' Typed FindBy lookup on the key (option, structure, file); it returns
                            ' Nothing when that file has no link row, and that file is then
                            ' skipped without error.
                            dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiune"), Long), _codStructura, CType(drRapoarte.Item("codFisier"), Long))

                            If Not IsNothing(dr1) Then
                                dr1.Item("Valoare") = valoare
                            End If
                        Next

                    ElseIf CType(dr.Item("codOptiune"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) > -1 Then

                        Dim valoare As Object

                        valoare = dgvPrototip.Item(e.ColumnIndex, e.RowIndex).Value
                        Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = Nothing
                        dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiune"), Long), _codStructura, CType(dr.Item("codFisier"), Long))
                        If Not IsNothing(dr1) Then
                            dr1.Item("Valoare") = valoare
                        End If
                        ' Only the per-file branch sets Vizibil; the general branch leaves the
                        ' per-file rows' visibility as it was.
                        dr("Vizibil") = True

                    End If
                ElseIf CType(dr.Item("TipOptiuneRelationat"), Integer) = 5 Then
                    raportProcesat = True

                    ' Related options are stored in the link table under codOptiuneRelationat, so
                    ' that code, not codOptiune, is used as the lookup key below.
                    If CType(dr.Item("codOptiuneRelationat"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) = -1 Then

                        Dim valoare As Object

                        valoare = dgvPrototip.Item(e.ColumnIndex, e.RowIndex).Value

                        ' The filter also matches codOptiune, so only per-file rows with the same
                        ' main and related option pair receive the value.
                        For Each drRapoarte As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(dr.Item("codGrupa"), Long) & " AND codOptiune=" & CType(dr.Item("codOptiune"), Long) & " AND codOptiuneRelationat=" & CType(dr.Item("codOptiuneRelationat"), Long) & " AND codFisier<>-1")

                            Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = Nothing

                            dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiuneRelationat"), Long), _codStructura, CType(drRapoarte.Item("codFisier"), Long))

                            If Not IsNothing(dr1) Then
                                dr1.Item("Valoare") = valoare
                            End If
                        Next

                    ElseIf CType(dr.Item("codOptiuneRelationat"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) > -1 Then

                        Dim valoare As Object

                        valoare = dgvPrototip.Item(e.ColumnIndex, e.RowIndex).Value
                        Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = Nothing
                        dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiuneRelationat"), Long), _codStructura, CType(dr.Item("codFisier"), Long))
                        If Not IsNothing(dr1) Then
                            dr1.Item("Valoare") = valoare
                        End If
                        dr("Vizibil") = True


                    End If
                End If
                If raportProcesat Then
                    RaiseEvent activareBtnApply()

                    ' BeginInvoke queues the rebuild to run after this event returns, so the bound
                    ' grid is not rebuilt while its own end-edit processing is still on the stack.
                    Dim bgr As New setBuildGridPrototip(AddressOf buildGridPrototip)
                    dgvPrototip.BeginInvoke(bgr)

                End If
            End If 'e.ColumnIndex=dgvPrototip.Columns("colValoare").Index

        End If
    End Sub


    ''' <summary>
    ''' Picks an image file for the current row and stores its path; the first matching test runs,
    ''' in this order: TipOptiune 4, TipOptiuneRelationat 4, TipOptiune 9, TipOptiuneRelationat 9.
    ''' CurrentRow must exist, or the cast below throws.
    ''' </summary>
    Private Sub btnDeschideImagine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeschideImagine.Click

        Dim dr As DataRow = CType(CType(dgvPrototip.CurrentRow.DataBoundItem, DataRowView).Row, DataRow)

        If CType(dr.Item("TipOptiune"), Integer) = 4 Then

            Dim ofdImagine As New System.Windows.Forms.OpenFileDialog
            ofdImagine.Multiselect = False
            ' Offers only single .jpg or .bmp files.
            ofdImagine.Filter = "Imagine (*.jpg)|*.jpg|" & "Imagine (*.bmp)|*.bmp"
            ' If the dialog is cancelled, nothing is written, but the preview code at the end
            ' still runs with whatever path the text box already holds.
            If ofdImagine.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim numeReport = ofdImagine.FileName
                ' Type 4 paths are shown in txtValoareText, which the preview step later reads
                ' back.
                txtValoareText.Text = numeReport.ToString
                If CType(dr.Item("codOptiune"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) = -1 Then

                    ' Unlike the grid edit, the path comes from a dialog, so the general row
                    ' itself and each per-file prototype row are written here as well as the link
                    ' rows.
                    dr.Item("Valoare") = numeReport

                    For Each drRapoarte As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(dr.Item("codGrupa"), Long) & " AND codOptiune=" & CType(dr.Item("codOptiune"), Long) & " AND codFisier<>-1")

                        Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = Nothing

                        dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiune"), Long), _codStructura, CType(drRapoarte.Item("codFisier"), Long))

                        If Not IsNothing(dr1) Then
                            dr1.Item("Valoare") = numeReport
                        End If
                        ' Keeps the per-file prototype rows showing the same path as the general
                        ' row after the rebuild.
                        drRapoarte.Item("Valoare") = numeReport
                    Next

                ElseIf CType(dr.Item("codOptiune"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) > -1 Then

                    Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = Nothing

                    dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiune"), Long), _codStructura, CType(dr.Item("codFisier"), Long))

                    If Not IsNothing(dr1) Then
                        dr1.Item("Valoare") = numeReport
                    End If
                    dr("Vizibil") = True
                    dr.Item("Valoare") = numeReport

                End If
                RaiseEvent activareBtnApply()
                ' Called directly because no cell edit is in progress.
                buildGridPrototip()



            End If
        ElseIf CType(dr.Item("TipOptiuneRelationat"), Integer) = 4 Then

            Dim ofdImagine As New System.Windows.Forms.OpenFileDialog
            ofdImagine.Multiselect = False
            ofdImagine.Filter = "Imagine (*.jpg)|*.jpg|" & "Imagine (*.bmp)|*.bmp"
            If ofdImagine.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim numeReport = ofdImagine.FileName
                txtValoareText.Text = numeReport.ToString
                If CType(dr.Item("codOptiuneRelationat"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) = -1 Then

                    ' For related options the prototype rows keep the path in ValoareRelationat,
                    ' while the link rows always use Valoare.
                    dr.Item("ValoareRelationat") = numeReport

                    ' This filter matches on codGrupa and codOptiuneRelationat only, without
                    ' codOptiune, so it can reach more rows than the related filter in the grid
                    ' edit handler.
                    For Each drRapoarte As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(dr.Item("codGrupa"), Long) & " AND codOptiuneRelationat=" & CType(dr.Item("codOptiuneRelationat"), Long) & " AND codFisier<>-1")

                        Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = Nothing

                        dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiuneRelationat"), Long), _codStructura, CType(drRapoarte.Item("codFisier"), Long))

                        If Not IsNothing(dr1) Then
                            dr1.Item("Valoare") = numeReport
                        End If
                        drRapoarte.Item("ValoareRelationat") = numeReport
                    Next

                ElseIf CType(dr.Item("codOptiuneRelationat"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) > -1 Then

                    Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow

                    dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiuneRelationat"), Long), _codStructura, CType(dr.Item("codFisier"), Long))

                    If Not IsNothing(dr1) Then
                        dr1.Item("Valoare") = numeReport
                    End If
                    dr("Vizibil") = True
                    ' The per-file related row gets the path in ValoareRelationat and is marked
                    ' visible, as in the main-option branch.
                    dr.Item("ValoareRelationat") = numeReport
                End If
                RaiseEvent activareBtnApply()
                buildGridPrototip()

            End If

        ElseIf CType(dr.Item("TipOptiune"), Integer) = 9 Then

            Dim ofdImagine As New System.Windows.Forms.OpenFileDialog
            ofdImagine.Multiselect = False
            ofdImagine.Filter = "Imagine (*.jpg)|*.jpg|" & "Imagine (*.bmp)|*.bmp"
            If ofdImagine.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim numeReport = ofdImagine.FileName
                ' Type 9 paths are shown in rtbTextSiImagine instead of txtValoareText.
                rtbTextSiImagine.Text = numeReport.ToString
                If CType(dr.Item("codOptiune"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) = -1 Then

                    dr.Item("Valoare") = numeReport

                    For Each drRapoarte As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(dr.Item("codGrupa"), Long) & " AND codOptiune=" & CType(dr.Item("codOptiune"), Long) & " AND codFisier<>-1")

                        Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = Nothing

                        dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiune"), Long), _codStructura, CType(drRapoarte.Item("codFisier"), Long))

                        If Not IsNothing(dr1) Then
                            dr1.Item("Valoare") = numeReport
                        End If
                        ' Mirrors the type 4 general branch: every per-file prototype row takes
                        ' the new path.
                        drRapoarte.Item("Valoare") = numeReport
                    Next

                ElseIf CType(dr.Item("codOptiune"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) > -1 Then

                    Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow

                    dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiune"), Long), _codStructura, CType(dr.Item("codFisier"), Long))

                    If Not IsNothing(dr1) Then
                        dr1.Item("Valoare") = numeReport
                    End If
                    dr("Vizibil") = True
                    dr.Item("Valoare") = numeReport
                End If
                RaiseEvent activareBtnApply()
                buildGridPrototip()

            End If

        ElseIf CType(dr.Item("TipOptiuneRelationat"), Integer) = 9 Then

            Dim ofdImagine As New System.Windows.Forms.OpenFileDialog
            ofdImagine.Multiselect = False
            ofdImagine.Filter = "Imagine (*.jpg)|*.jpg|" & "Imagine (*.bmp)|*.bmp"
            If ofdImagine.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim numeReport = ofdImagine.FileName
                rtbTextSiImagine.Text = numeReport.ToString
                If CType(dr.Item("codOptiuneRelationat"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) = -1 Then

                    ' Same as the type 4 related case, but for the text-and-image kind.
                    dr.Item("ValoareRelationat") = numeReport

                    For Each drRapoarte As DataRow In _dtOptiuniPrototip.Select("codGrupa=" & CType(dr.Item("codGrupa"), Long) & " AND codOptiuneRelationat=" & CType(dr.Item("codOptiuneRelationat"), Long) & " AND codFisier<>-1")

                        Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow = Nothing

                        dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiuneRelationat"), Long), _codStructura, CType(drRapoarte.Item("codFisier"), Long))

                        If Not IsNothing(dr1) Then
                            dr1.Item("Valoare") = numeReport
                        End If
                        drRapoarte.Item("ValoareRelationat") = numeReport
                    Next

                ElseIf CType(dr.Item("codOptiuneRelationat"), Integer) > -1 AndAlso CType(dr.Item("codFisier"), Integer) > -1 Then

                    Dim dr1 As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow

                    dr1 = DsRapoarte1.Link_OptiuniRaportare_Structura.FindBycodOptiunecodStructuracodFisier(CType(dr.Item("codOptiuneRelationat"), Long), _codStructura, CType(dr.Item("codFisier"), Long))

                    If Not IsNothing(dr1) Then
                        dr1.Item("Valoare") = numeReport
                    End If
                    dr("Vizibil") = True
                    dr.Item("ValoareRelationat") = numeReport
                End If
                RaiseEvent activareBtnApply()
                buildGridPrototip()

            End If

        End If
        ' Shows a preview whenever the text box holds a path to an existing file, whether it was
        ' just chosen or already there. Exit Sub stops here, so the type 9 preview below is never
        ' reached for a type 4 row.
        If CType(dr.Item("TipOptiune"), Integer) = 4 OrElse CType(dr.Item("TipOptiuneRelationat"), Integer) = 4 Then
            If txtValoareText.Text.Trim <> "" Then
                If System.IO.File.Exists(txtValoareText.Text) Then
                    picImagine.ImageLocation = txtValoareText.Text
                    picImagine.Visible = True
                    Exit Sub
                End If
            End If
        End If
        If CType(dr.Item("TipOptiune"), Integer) = 9 OrElse CType(dr.Item("TipOptiuneRelationat"), Integer) = 9 Then
            If rtbTextSiImagine.Text.Trim <> "" Then
                ' An empty or missing path leaves picImagine unchanged, including its current
                ' visibility.
                If System.IO.File.Exists(rtbTextSiImagine.Text) Then
                    ' ImageLocation makes the picture box load the image from the given file path.
                    picImagine.ImageLocation = rtbTextSiImagine.Text
                    picImagine.Visible = True
                End If
            End If
        End If


    End Sub


End Class
