' Lists the project backups kept as zip files in the Salvari folder, keeps the newest 50 for each
' project, and lets the user delete backups or restore one into a new Access database. Each
' backup's file name is a DateTime tick count, a '#', then the project name. fillLista prunes and
' fills the list view at construction and after deletions. btnOpen_Click stores the target
' database path and zip path in form fields, then starts the background worker. bgw_DoWork copies
' a template database, loads the extracted XML into a typed dataset and writes it through
' SaveToDB; bgw_RunWorkerCompleted reports the outcome on the UI thread.
Imports System.IO
Imports System.Data.OleDb
Imports GarneTo.FormatareControale

Public Class frmRecuperare
    ''' <summary>
    ''' Maps each backup's parsed save time to its file base name. It is rebuilt for one project at
    ''' a time during pruning, so the keys only need to be unique within one project.
    ''' </summary>
    Dim htFisier As New Dictionary(Of DateTime, String)
    ''' <summary>
    ''' Path of the database being restored. It is set in btnOpen_Click, read by the worker and
    ''' shown again in the success message.
    ''' </summary>
    Dim cale As String
    ''' <summary>
    ''' Full path of the zip chosen for restore, read by bgw_DoWork.
    ''' </summary>
    Dim FileName As String

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        fillLista()
    End Sub

    ''' <summary>
    ''' Makes three passes over the folder: collect distinct project names, delete the oldest
    ''' backups beyond 50 per name, then list what remains.
    ''' </summary>
    Private Sub fillLista()
        lvwProiecte.Items.Clear()
        htFisier.Clear()
        Dim DateHT As New List(Of DateTime)
        Dim denOP, FisierNume, den, numeFolderJos, numeFolderLocal As String
        Dim dataOP As DateTime
        Dim listSalvari As New List(Of String)
        For Each numeFolderLocal In My.Computer.FileSystem.GetFiles(frmProiecte.CaleBazaDeDatePM & "\Salvari", FileIO.SearchOption.SearchTopLevelOnly, "*.zip")
            ' The text after the first '#' is the project name; "638...#Proiect1" yields
            ' "Proiect1".
            denOP = Path.GetFileNameWithoutExtension(numeFolderLocal).Substring(Path.GetFileNameWithoutExtension(numeFolderLocal).IndexOf("#") + 1)
            If Not listSalvari.Contains(denOP) Then listSalvari.Add(denOP)
        Next

        For Each numeFolderJos In listSalvari
            htFisier.Clear()
            DateHT.Clear()

            For Each FisierNume In My.Computer.FileSystem.GetFiles(frmProiecte.CaleBazaDeDatePM & "\Salvari", FileIO.SearchOption.SearchTopLevelOnly, "*.zip")
                den = Path.GetFileNameWithoutExtension(FisierNume)
                If den.Substring(den.IndexOf("#") + 1).Equals(numeFolderJos) Then
                    ' The text before '#' is parsed as a tick count, so sorting these dates orders
                    ' backups from oldest to newest.
                    dataOP = New DateTime(CLng(den.Substring(0, den.IndexOf("#"))))
                    htFisier.Add(dataOP, den)
                    DateHT.Add(dataOP)
                End If
            Next

            DateHT.Sort()
            ' With 53 backups for a name, the three earliest are removed. A failed delete is
            ' ignored, but the entry is still dropped from both collections, so the loop always
            ' ends.
            While DateHT.Count > 50
                Try
                    File.Delete(frmProiecte.CaleBazaDeDatePM & "\Salvari\" & htFisier(DateHT.Item(0)) & ".zip")
                Catch ex As Exception
                End Try
                htFisier.Remove(DateHT.Item(0))
                DateHT.RemoveAt(0)
            End While

        Next

        ' This pass reads the folder again, so files deleted above no longer appear.
        For Each fName In My.Computer.FileSystem.GetFiles(frmProiecte.CaleBazaDeDatePM & "\Salvari", FileIO.SearchOption.SearchTopLevelOnly, "*.zip")
            ' Column order matters elsewhere: 0 is the file base name used to rebuild the path, 1
            ' the project name, 2 the size, and 3 the save time shown as text.
            Dim arr(3) As String
            Dim Denumire As String = Path.GetFileNameWithoutExtension(fName)
            arr(0) = Denumire
            arr(1) = Denumire.Substring(Denumire.IndexOf("#") + 1)
            Dim dataSalvare As New DateTime(CLng(Denumire.Substring(0, Denumire.IndexOf("#"))))
            Dim infoproiect As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fName)
            ' Size in kilobytes to one decimal; a 2560-byte file shows as "2.5 KB".
            arr(2) = CType(Math.Round(infoproiect.Length / 1024, 1), String) & " KB"
            arr(3) = CType(dataSalvare, String)
            lvwProiecte.Items.Add(New ListViewItem(arr, 0))
        Next
    End Sub

    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click
        If lvwProiecte.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem
            ' Each selected backup is handled in turn. A failed delete shows an error and moves on
            ' to the next item.
            For Each lvi In lvwProiecte.SelectedItems
                Dim PathFolder As String = frmProiecte.CaleBazaDeDatePM & "\Salvari\" & lvi.SubItems(0).Text & ".zip"
                Dim info As New System.IO.FileInfo(PathFolder)
                ' The prompt appears whenever the ReadOnly attribute is set. Answering No
                ' leaves the remaining selected items undeleted and the list unrefreshed.
                If (info.Attributes And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly Then
                    If MsgBox("Fisierul '" & lvi.Text & "' este read-only! Stergeti?", MsgBoxStyle.YesNo, "Atentie...") = MsgBoxResult.No Then Exit Sub
                    info.Attributes = info.Attributes And Not System.IO.FileAttributes.ReadOnly
                End If
                Try
                    IO.File.Delete(PathFolder)
                Catch ex As Exception
                    ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Stergere esuata!", "Stergere esuata! Luati legatura cu serviciul tehnic GarneTo!", ex)
                End Try
            Next
            ' Reloading also reapplies the 50-per-project pruning.
            fillLista()
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' The IsBusy check stops a second restore from overwriting cale and FileName while the
        ' worker is still using them.
        If lvwProiecte.SelectedItems.Count > 0 AndAlso Not bgw.IsBusy Then
            cale = clsFormatareCombo.getFolderParinteBazeDeDate(clsFormatareControl.Demo) & "GarneTo-Date"
            ' CreateDirectory also creates missing parent folders, so this line makes the base
            ' folder together with PM.
            If Not Directory.Exists(cale) Then Directory.CreateDirectory(cale & "\PM")
            If Not Directory.Exists(cale & "\PM\Main") Then Directory.CreateDirectory(cale & "\PM\Main")

            ' Colons and slashes are replaced because Windows file names cannot contain them. Only the first
            ' selected backup is restored.
            cale = cale & "\PM\Main\" & lvwProiecte.SelectedItems.Item(0).SubItems(1).Text & " " & lvwProiecte.SelectedItems.Item(0).SubItems(3).Text.Replace(":", "-").Replace("/", "-") & ".mdb"
            FileName = frmProiecte.CaleBazaDeDatePM & "\Salvari\" & lvwProiecte.SelectedItems.Item(0).SubItems(0).Text & ".zip"


            ProgressBar1.Visible = True
            bgw.RunWorkerAsync(cale)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole contents of the target database with the dataset. It empties each table
    ''' first, then saves the rows, which are marked Added so they are written as inserts.
    ''' </summary>
    Sub SaveToDB(ByRef ds As PMDatasets.pmDataSet, ByVal conn As OleDbConnection)

        ' Every adapter is pointed at the restored database rather than its default connection.
        ActivitateTableAdapter.Connection = conn
        taCampuri.Connection = conn
        taWBS.Connection = conn
        ResursaTableAdapter.Connection = conn
        AtasataTableAdapter.Connection = conn
        PrecedentaTableAdapter.Connection = conn
        SalvariTableAdapter.Connection = conn
        ProiectTableAdapter.Connection = conn
        ZileTableAdapter.Connection = conn
        SimbolWBSTableAdapter.Connection = conn
        ComasateTableAdapter.Connection = conn

        Try
            Dim sql As String
            Try

                ' Each delete runs through ComandaQuery, which hides its own errors, so a failed
                ' delete does not stop the sequence.
                sql = "delete * from Activitate"
                ComandaQuery(sql, conn)

                sql = "delete * from Campuri"
                ComandaQuery(sql, conn)

                sql = "delete * from WBS"
                ComandaQuery(sql, conn)

                sql = "delete * from Resursa"
                ComandaQuery(sql, conn)

                sql = "delete * from Atasata"
                ComandaQuery(sql, conn)

                sql = "delete * from Precedenta"
                ComandaQuery(sql, conn)

                sql = "delete * from Salvari"
                ComandaQuery(sql, conn)

                sql = "delete * from Proiect"
                ComandaQuery(sql, conn)

                sql = "delete * from Zile"
                ComandaQuery(sql, conn)

                sql = "delete * from SimbolWBS"
                ComandaQuery(sql, conn)

                sql = "delete * from Comasate"
                ComandaQuery(sql, conn)

                ' The Activitate rows go through this adapter's Salvare method; the other tables
                ' use the standard Update.
                ActivitateTableAdapter.Salvare(ds.Activitate)
                taCampuri.Update(ds.Campuri)
                taWBS.Update(ds.WBS)
                ResursaTableAdapter.Update(ds.Resursa)
                AtasataTableAdapter.Update(ds.Atasata)
                PrecedentaTableAdapter.Update(ds.Precedenta)
                SalvariTableAdapter.Update(ds.Salvari)
                ProiectTableAdapter.Update(ds.Proiect)
                ZileTableAdapter.Update(ds.Zile)
                SimbolWBSTableAdapter.Update(ds.SimbolWBS)
                ComasateTableAdapter.Update(ds.Comasate)
            Catch ex As Exception
                ' The completion handler shows the error once the worker ends.
                Throw
            End Try


        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Runs one non-query command on its own open/close cycle, so the connection is closed again
    ''' afterwards. Any exception is discarded, so callers cannot tell whether the command
    ''' succeeded.
    ''' </summary>
    Private Sub ComandaQuery(ByVal sql As String, ByVal con As OleDbConnection)
        Try
            con.Open()
            Dim cmd As New OleDbCommand
            cmd.Connection = con
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        Finally
            con.Close()
        End Try
    End Sub

    Private Sub bgw_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        ' Starts from the application's template database, copied to the target path, so the
        ' restore writes into a database file built from that template.
        PMClase.Fisier.CopiereFisier(Application.StartupPath & "\pm.mdb", cale, True)
        Dim conn As New OleDbConnection(PMClase.DBUtils.ConnectionStringFromFile(cale))

        ' The zip holds an XML dump of the dataset; the return value is used as the path of the
        ' extracted file.
        Dim FileNameCurentZIP As String = Arhivare.dezarhiveaza(FileName)
        Dim dsFisier As New DataSet

        ' When the extracted file is missing, dsFisier has no tables, so the first Load below
        ' fails and the error reaches the completion handler.
        If File.Exists(FileNameCurentZIP) Then
            dsFisier.ReadXml(FileNameCurentZIP)
        End If

        Dim ds As New PMDatasets.pmDataSet

        ' In ADO.NET, expression columns are computed and read-only. Clearing each expression
        ' turns it into a plain column that Load can fill with the saved values instead of
        ' recomputing them.
        ds.Activitate.Columns("incheiata").Expression = ""
        ds.Precedenta.Columns("denumirePred").Expression = ""

        ds.Atasata.Columns("pret").Expression = ""
        ds.Atasata.Columns("tip").Expression = ""
        ds.Atasata.Columns("denumireRes").Expression = ""
        ds.Atasata.Columns("um").Expression = ""
        ds.Atasata.Columns("codres").Expression = ""

        ds.Resursa.Columns("tiptext").Expression = ""

        ' OverwriteChanges leaves every loaded row Unchanged, and an adapter Update writes nothing
        ' for Unchanged rows.
        ds.Load(dsFisier.Tables("Activitate").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.Activitate)
        ds.Load(dsFisier.Tables("Atasata").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.Atasata)
        ds.Load(dsFisier.Tables("Precedenta").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.Precedenta)
        ds.Load(dsFisier.Tables("Proiect").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.Proiect)
        ds.Load(dsFisier.Tables("Salvari").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.Salvari)
        ds.Load(dsFisier.Tables("Campuri").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.Campuri)
        ds.Load(dsFisier.Tables("WBS").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.WBS)
        ds.Load(dsFisier.Tables("Resursa").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.Resursa)
        ds.Load(dsFisier.Tables("SimbolWBS").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.SimbolWBS)
        ds.Load(dsFisier.Tables("Comasate").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.Comasate)
        ds.Load(dsFisier.Tables("Zile").CreateDataReader, Data.LoadOption.OverwriteChanges, ds.Zile)

        ' SetAdded requires Unchanged rows, which the loads above guarantee. It marks each row for
        ' insertion into the emptied tables.
        For Each row As PMDatasets.pmDataSet.ActivitateRow In ds.Activitate.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.PrecedentaRow In ds.Precedenta.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.AtasataRow In ds.Atasata.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.ProiectRow In ds.Proiect.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.SalvariRow In ds.Salvari.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.CampuriRow In ds.Campuri.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.WBSRow In ds.WBS.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.ResursaRow In ds.Resursa.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.SimbolWBSRow In ds.SimbolWBS.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.ComasateRow In ds.Comasate.Rows
            row.SetAdded()
        Next

        For Each row As PMDatasets.pmDataSet.ZileRow In ds.Zile.Rows
            row.SetAdded()
        Next

        SaveToDB(ds, conn)

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the worker finishes, whether it succeeded or threw. An exception
    ''' from DoWork arrives here as e.Error.
    ''' </summary>
    Private Sub bgw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        ProgressBar1.Visible = False
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MessageBox.Show("Operatiunea de recuperare a proiectului a fost indeplinita cu succes!" & vbCrLf & "Baza de date o gasiti aici: " & cale, "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
End Class
