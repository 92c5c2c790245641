''' <summary>
''' A grid with a small export button in its top-left corner and extra keyboard handling for
''' editing. Clicking the button opens an options dialog. On OK, the grid and the dialog's path,
''' export kind, open-after and wrap settings go to the shared Excel exporter. The button's
''' visibility depends on the application's export right unless the permanent flag is set. During an
''' edit, Enter can copy the edited value to the selected cells in the same column and then move
''' down a row. Both those copies and cell parsing raise ValoareEditataDeUtilizatorDinGrid.
''' </summary>
Public Class DataGridViewExport
    Inherits DataGridViewBuf

    ''' <summary>
    ''' Declared WithEvents so that btnExportExcel_Click can attach to it through Handles.
    ''' </summary>
    Private WithEvents btnExportExcel As New Button

    Public Sub New()
        btnExportExcel.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        btnExportExcel.BackgroundImage = My.Resources.Resources.General_Export
        btnExportExcel.BackgroundImageLayout = Windows.Forms.ImageLayout.Stretch
        btnExportExcel.FlatStyle = Windows.Forms.FlatStyle.Flat
        btnExportExcel.Location = New System.Drawing.Point(0, 0)
        btnExportExcel.Name = "btnExportExcel"
        btnExportExcel.Size = New System.Drawing.Size(25, 25)
        btnExportExcel.TabIndex = 0
        btnExportExcel.UseVisualStyleBackColor = False
        ' Runs before the permanent flag is assigned, so the setter sees that flag at its default
        ' of False; without the export right, the button starts hidden.
        AfiseazaButonExport = True
        AfiseazaButonExportPermanent = False
        Me.Controls.Add(btnExportExcel)

    End Sub

    Friend Enum tipExport As Integer
        Complet = 0
        LiniiSelectate = 1
    End Enum

    Private Sub btnExportExcel_Click(sender As Object, e As System.EventArgs) Handles btnExportExcel.Click
        Using frmOptiuniExportGrid As New frmOptiuniExportGrid
            frmOptiuniExportGrid.BackColor = Me.ColumnHeadersDefaultCellStyle.BackColor
            ' The export runs only on OK; the Using block disposes the dialog after its values
            ' have been read.
            If frmOptiuniExportGrid.ShowDialog() = Windows.Forms.DialogResult.OK Then
                clsExportExcelBase.ExportaTabelGrid.ExportGrid(Me, frmOptiuniExportGrid.caleFisier, frmOptiuniExportGrid.tipExport, frmOptiuniExportGrid.DeschideFisierCreat, frmOptiuniExportGrid.WrapText)
            End If
        End Using
    End Sub

    Private _AfiseazaButonExport As Boolean = True
    Public Property AfiseazaButonExport() As Boolean
        Get
            Return _AfiseazaButonExport
        End Get
        Set(value As Boolean)
            ' Without the export right and with the permanent flag off, the requested value is
            ' ignored; for example, setting True still leaves the property False and the button
            ' hidden.
            If FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.ExportGrid = False And _AfiseazaButonExportPermanent = False Then
                _AfiseazaButonExport = False
                btnExportExcel.Visible = False
            Else
                _AfiseazaButonExport = value
                btnExportExcel.Visible = value
            End If

        End Set
    End Property

    Private _AfiseazaButonExportPermanent As Boolean = False
    Public Property AfiseazaButonExportPermanent() As Boolean
        Get
            Return _AfiseazaButonExportPermanent
        End Get
        Set(value As Boolean)
            ' Setting this does not change the button's visibility by itself; AfiseazaButonExport
            ' must be set again afterwards for the flag to take effect.
            _AfiseazaButonExportPermanent = value
        End Set
    End Property

    Private _PermiteEditareaMultipla As Boolean = False
    Public Property PermiteEditareaMultipla() As Boolean
        Get
            Return _PermiteEditareaMultipla
        End Get
        Set(value As Boolean)
            _PermiteEditareaMultipla = value
        End Set
    End Property

    Private _avansarelaUrmatoareaCelulaDinGridDupaEditare As Boolean = False
    Protected Overrides Function ProcessCmdKey(ByRef msg As Windows.Forms.Message, ByVal keyData As Windows.Forms.Keys) As Boolean
        Dim rowIndex, colIndex As Integer
        Select Case keyData
            Case Keys.Decimal
                ' The keypad decimal key is replaced with the current culture's separator, for
                ' example a comma where the culture uses one. Returning True stops the original
                ' key from reaching the grid.
                SendKeys.Send(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
            Case Keys.Enter
                If CurrentCell IsNot Nothing AndAlso CurrentCell.IsInEditMode Then
                    rowIndex = CurrentCell.RowIndex
                    colIndex = CurrentCell.ColumnIndex

                    Dim nrCelule As Integer = 0
                    Dim selectedCell As DataGridViewCell
                    Dim valoareEditListaLocala As Object
                    If PermiteEditareaMultipla Then
                        ' The value is read from the editor before it is committed. It is then
                        ' written to every selected cell in the current column, including the
                        ' current cell, and each write raises the edit event.
                        valoareEditListaLocala = CurrentCell.EditedFormattedValue
                        For Each selectedCell In SelectedCells
                            If selectedCell.ColumnIndex = colIndex Then
                                nrCelule += 1
                                selectedCell.Value = valoareEditListaLocala
                                RaiseEvent ValoareEditataDeUtilizatorDinGrid(Me, New System.Windows.Forms.DataGridViewCellEventArgs(selectedCell.ColumnIndex, selectedCell.RowIndex))
                            End If
                        Next
                    End If

                    If AvansarelaUrmatoareaCelulaDinGridDupaEditare Then
                        ' The cursor advances only when fewer than two cells received the copied
                        ' value; with three selected cells in the column, it stays put.
                        If nrCelule < 2 Then
                            ' On the last row the cursor wraps back to row 0 in the same column.
                            If CurrentCell.RowIndex = Rows.Count - 1 Then
                                Me.CurrentCell = Me.Rows(0).Cells(colIndex)
                            Else
                                Me.CurrentCell = Me.Rows(rowIndex + 1).Cells(colIndex)
                            End If
                        End If
                    End If

                End If
        End Select

        ' Enter always falls through to the base handling after the custom steps; only the decimal
        ' key returns early.
        ProcessCmdKey = MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Public Property AvansarelaUrmatoareaCelulaDinGridDupaEditare() As Boolean
        Get
            Return _avansarelaUrmatoareaCelulaDinGridDupaEditare
        End Get
        Set(value As Boolean)
            _avansarelaUrmatoareaCelulaDinGridDupaEditare = value
        End Set
    End Property

    Private Sub DataGridViewExport_CellParsing(sender As Object, e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles Me.CellParsing
        ' Reports each parsed cell value through the same event that the multi-edit loop raises.
        RaiseEvent ValoareEditataDeUtilizatorDinGrid(Me, New System.Windows.Forms.DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
    End Sub

    Public Event ValoareEditataDeUtilizatorDinGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

End Class
