' Reads every .log file in the backup folder into its own read-only text tab, sorted by last write
' time, and rebuilds the tabs from disk on Load and on each reload click.
Imports System.IO

''' <summary>
''' The errors of the automatic backup: the log files that the backup service writes beside its
''' configuration (Backup Garneto under the program's folder), newest first, one per tab.
''' </summary>
Public Class frmEroriBackupAuto

    Private ReadOnly _folderBackup As String = Path.Combine(Application.StartupPath, "Backup Garneto")

    Private Sub frmEroriBackupAuto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        incarcaJurnale()
    End Sub

    Private Sub incarcaJurnale()
        ' Clearing first makes a reload replace the tabs instead of adding duplicates.
        tcJurnale.TabPages.Clear()
        Dim fisiere As New List(Of FileInfo)
        If Directory.Exists(_folderBackup) Then
            fisiere.AddRange(New DirectoryInfo(_folderBackup).GetFiles("*.log"))
        End If
        ' The comparator puts b before a, so the sort is descending: the most recently written log
        ' gets the first tab.
        fisiere.Sort(Function(a, b) b.LastWriteTime.CompareTo(a.LastWriteTime))

        For Each fisier As FileInfo In fisiere
            Dim pagina As New TabPage(fisier.Name)
            Dim txtJurnal As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill}
            ' The whole file is read at once; a file deleted after listing throws here.
            txtJurnal.Text = File.ReadAllText(fisier.FullName)
            pagina.Controls.Add(txtJurnal)
            tcJurnale.TabPages.Add(pagina)
        Next
        ' A missing folder and an empty one both give zero files and the same message.
        lblInfo.Text = CStr(IIf(fisiere.Count = 0, "Nu exista erori inregistrate la salvarea automata.", "Jurnale: " & _folderBackup))
    End Sub

    Private Sub btnReincarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReincarca.Click
        incarcaJurnale()
    End Sub

    Private Sub btnInchide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInchide.Click
        Me.Close()
    End Sub

End Class
