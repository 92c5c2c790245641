''' <summary>
''' Lets the user pick a fixed drive for the data folder, then stores that drive's root under
''' "Locatie Folder Baze Date" through clsFormatareCheckBox.regKey_GarneTo_Value. Load only starts
''' Timer1, so the drive scan in Timer1_Tick runs once the form is up. The tick turns the timer off,
''' fills lvPartitii with fixed drives and acts on the count. With the filter on, no match clears
''' the filter and rescans, one match is saved at once, and several matches raise a warning and
''' close the form without OK. A double-click on one selected row also saves it through inchidere.
''' </summary>
Public Class frmFormatareOpenDialog

    Public Property NumeFolderGarnetoDate() As String

    Private Sub PartitionBrowserDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub inchidere()
        If lvPartitii.SelectedItems.Count = 1 Then
            ' The drive letter is taken from before the first colon, so a row shown as "D:\
            ' [Data]" is saved as "D:\".
            clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date") = lvPartitii.SelectedItems(0).Text.Substring(0, lvPartitii.SelectedItems(0).Text.IndexOf(":")) & ":\"
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Dim sDirectoare As String = ""

        ' Clear items box
        lvPartitii.Items.Clear()

        ' List enum drives
        For Each Drive As IO.DriveInfo In My.Computer.FileSystem.Drives
            Try

                Select Case Drive.DriveType
                    Case IO.DriveType.Fixed
                        ' With the box checked, only fixed drives whose root already holds
                        ' NumeFolderGarnetoDate are listed.
                        If chkAfiseazaDoarPartitiiCuGarnetoDate.Checked = False Or IO.Directory.Exists(Drive.Name & NumeFolderGarnetoDate) = True Then

                            ' Display root directory
                            Dim lvItem As New ListViewItem
                            lvItem.Text = Drive.Name
                            ' The drive holding the Windows system directory gets image 0, and
                            ' every other drive gets image 1.
                            If Environment.SystemDirectory.StartsWith(Drive.Name) Then
                                lvItem.ImageIndex = 0
                            Else
                                lvItem.ImageIndex = 1
                            End If

                            ' Display volume label
                            If Drive.VolumeLabel.Length > 0 Then
                                lvItem.Text += " [" & Drive.VolumeLabel & "]"
                            End If

                            ' Display space available

                            lvItem.SubItems.AddRange(New String() _
                                {Format(Drive.AvailableFreeSpace / 1024.0 / 1024.0, "#,#0.0") & "MB", _
                                Format(Drive.TotalSize / 1024.0 / 1024.0, "#,#0.0") & "MB"})

                            ' Add to list
                            lvPartitii.Items.Add(lvItem)
                            ' This collects the roots of the listed drives for the warning below,
                            ' for example "C:\ D:\ ".
                            sDirectoare = sDirectoare & Drive.Name & " "
                        End If
                End Select
            Catch
                ' Ignore drive
            End Try
        Next

        ' With the filter off, zero or several rows just stay on screen for the user to pick from.
        Select Case lvPartitii.Items.Count
            Case 0
                ' Unchecking the box and re-enabling the timer runs a second scan of all fixed
                ' drives. That scan cannot loop, because the box is then already off.
                If chkAfiseazaDoarPartitiiCuGarnetoDate.Checked = True Then
                    chkAfiseazaDoarPartitiiCuGarnetoDate.Checked = False
                    Timer1.Enabled = True
                End If
            Case 1
                lvPartitii.Items(0).Selected = True
                inchidere()
            Case Else
                If chkAfiseazaDoarPartitiiCuGarnetoDate.Checked = True Then
                    Dim aux As Integer = lvPartitii.Items.Count
                    MessageBox.Show("Pe calculatorul dvs. exista " & aux & " directoare <GarneTo-Date> " & vbCrLf & _
                                    "situate pe urmatoarele partitii: " & sDirectoare & vbCrLf & _
                                    "Pentru a putea continua lasati activ un singut director <GarneTo-Date>", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' DialogResult is never set to OK here, so no drive is saved.
                    Me.Close()
                End If
        End Select

    End Sub

    Private Sub chkAfiseazaDoarPartitiiCuGarnetoDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAfiseazaDoarPartitiiCuGarnetoDate.CheckedChanged
        If chkAfiseazaDoarPartitiiCuGarnetoDate.Checked = True Then
            lvPartitii.BackColor = Color.LemonChiffon
        Else
            lvPartitii.BackColor = Color.WhiteSmoke
        End If
    End Sub


    Private Sub lvPartitii_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvPartitii.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If lvPartitii.SelectedItems.Count = 1 Then
                inchidere()
            End If
        End If
    End Sub
End Class
