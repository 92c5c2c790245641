''' <summary>
''' Collects grid-export settings: the target file path, typed in or picked with the save dialog,
''' whether to export the whole table or only the selected rows, whether to open the created file,
''' and whether to wrap text. OK sets an OK result only when a path is present and is ignored
''' otherwise, while Cancel sets Cancel. Afterwards the caller reads the read-only properties, and
''' tipExport falls back to the complete table when neither option is checked.
''' </summary>
Public Class frmOptiuniExportGrid

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtCale.Text.Length = 0 Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If sfdExcel.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtCale.Text = sfdExcel.FileName
        End If
    End Sub

    Friend ReadOnly Property tipExport() As GarneTo.Utilitare.DataGridViewExport.tipExport
        Get
            If rbExportTabelComplet.Checked Then
                Return Utilitare.DataGridViewExport.tipExport.Complet
            ElseIf rbtExportLiniiSelectate.Checked Then
                Return Utilitare.DataGridViewExport.tipExport.LiniiSelectate
            Else
                Return Utilitare.DataGridViewExport.tipExport.Complet
            End If
        End Get
    End Property

    Friend ReadOnly Property caleFisier() As String
        Get
            Return txtCale.Text
        End Get
    End Property

    Friend ReadOnly Property DeschideFisierCreat() As Boolean
        Get
            Return chkDeschideFisierulGenerat.Checked
        End Get
    End Property

    Public ReadOnly Property WrapText() As Boolean
        Get
            Return chkWrapText.Checked
        End Get
    End Property
End Class
