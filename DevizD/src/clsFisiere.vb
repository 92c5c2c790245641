''' <summary>
''' Shows a folder picker that also allows creating new folders, and returns the chosen path.
''' </summary>
Public Class clsFisiere

    Public Shared Function getCale() As String
        Dim browser As FolderBrowserDialog = New FolderBrowserDialog
        browser.ShowNewFolderButton = True

        If browser.ShowDialog() = DialogResult.OK Then
            Return browser.SelectedPath
        Else
            ' Cancelling or closing the dialog returns an empty string, so callers must check for
            ' it.
            Return ""
        End If

    End Function


End Class
