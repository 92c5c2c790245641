' Searches the activities form's Gantt grid for rows whose chosen column matches the typed text,
' and selects them either one at a time or all at once. Each search turns the text into a
' DataTable.Select filter on the form's Activitate table and collects the matching idActivitate
' values. It then walks the grid nodes to gather the first cell of each matching row. The gathered
' cells and a cursor into them are kept between clicks and rebuilt only when the text or column
' changes, so repeated clicks on the search button step through the same results.
Imports PlexityHide.GTP

Public Class frmCautare

    Private frmAct As frmActivitati
    Private listaID As New ArrayList
    ''' <summary>
    ''' Column-0 cells of the matching grid nodes from the last rebuild. Both buttons read this
    ''' list, and it is refilled only when the search key changes.
    ''' </summary>
    Private listaCELULE As New ArrayList
    ''' <summary>
    ''' Index of the next cell the search button selects. Between clicks it may sit one past either
    ''' end until the next click wraps or clamps it.
    ''' </summary>
    Private pozitieCurenta As Integer = 0

    ''' <summary>
    ''' Text and column of the last rebuild, compared on every click to decide whether the cached
    ''' results still apply.
    ''' </summary>
    Dim cautareVeche As String = String.Empty
    Dim coloanaVeche As String = String.Empty

    Public Sub New(ByVal frmAct As frmActivitati)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.frmAct = frmAct

        ' Only visible columns are offered, listed by their data source column name so the choice
        ' can be used directly as the filter column.
        For i As Integer = 0 To frmAct.Gantt1.Grid.GridStructure.Columns.Count - 1
            If Not (frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).Hide) Then
                cbCautare.Items.Add((frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).DataSourceColumn))
            End If
        Next

        If cbCautare.Items.Count > 0 Then
            cbCautare.SelectedIndex = 0
            ' Recorded so that the cache comparison in the click handlers starts from the
            ' preselected column.
            coloanaVeche = cbCautare.Text
        End If

    End Sub

    ''' <summary>
    ''' Escapes user text for a LIKE pattern in a DataTable filter. Quotes are doubled so the
    ''' literal stays closed, and brackets and wildcards are wrapped in brackets so they match
    ''' themselves; for example, 50%'s becomes 50[%]''s.
    ''' </summary>
    Private Shared Function EscapeLike(ByVal text As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In text
            Select Case ch
                Case "'"c
                    sb.Append("''")
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(ch).Append("]")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnCauta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCauta.Click
        ' The result list is rebuilt only when the text or column changed; otherwise the click
        ' just moves to the next cached match.
        If Not cautareVeche.Equals(cbText.Text) OrElse Not coloanaVeche.Equals(cbCautare.Text) Then
            cautareVeche = cbText.Text
            coloanaVeche = cbCautare.Text
            'alegem coloana pe care se face cautarea
            Dim strFiltre As String = String.Empty
            listaCELULE.Clear()
            listaID.Clear()
            pozitieCurenta = 0

            For i As Integer = 0 To frmAct.Gantt1.Grid.GridStructure.Columns.Count - 1
                If Not (frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).Hide) AndAlso frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).DataSourceColumn.Equals(cbCautare.Text) Then
                    ' String columns get a contains-style match; any other type is compared for
                    ' equality with the text read as an Integer.
                    If frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).DataSourceColumnType.Name.Equals("String") Then
                        strFiltre = cbCautare.Text + " like '%" + EscapeLike(cbText.Text) + "%'"
                        Exit For
                    Else
                        Dim a As Integer
                        Try
                            ' Text that CInt cannot convert, such as abc, ends the click with the
                            ' no-result message. The cache keys are already updated and the list
                            ' is empty, so repeating the same click shows the same message.
                            a = CInt(cbText.Text)
                            strFiltre = cbCautare.Text + " = " + a.ToString()
                        Catch ex As Exception
                            MessageBox.Show("Cautarea nu a intors nici un rezultat!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End Try
                        Exit For
                    End If
                End If
            Next
            ' Only rows with idSalvare 99 are searched. The ids found here are what link table
            ' rows to grid nodes.
            Dim rezultatFiltre() As DataRow = frmAct.currentDS.Activitate.Select("idSalvare = " & 99 & " AND " & strFiltre)
            Dim IDuri As New ArrayList
            For i As Integer = 0 To rezultatFiltre.Length - 1
                IDuri.Add(rezultatFiltre(i).Item("idActivitate"))
            Next

            For Each nod As GridNode In frmAct.Gantt1.Grid.GridStructure.RootNodes
                ' Each grid node is bound to a DataRowView, so its row yields the idActivitate to
                ' test.
                Dim dr As DataRow = CType(nod.ListItemWhenDataBound(), DataRowView).Row
                If IDuri.Contains(dr("idActivitate")) Then
                    listaCELULE.Add(nod.GetCell(0))
                End If
                ' Root nodes are checked here, and each is then handed, with the same id list and
                ' cell list, to the activities form's recursive walk.
                frmAct.ParcurgereRecursivaGrid(nod, IDuri, listaCELULE)
            Next

        End If

        ' Selection is cleared first so only the current match stays highlighted.
        frmAct.Gantt1.Grid.GridStructure.ClearSelections()
        If listaCELULE.Count = 0 Then
            MessageBox.Show("Cautarea nu a intors nici un rezultat!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The cursor wraps at the end in the current direction and is clamped when the direction
        ' was switched. With three matches going down, clicks select 0, 1 and 2, then wrap to 0.
        ' If cbSus is ticked after index 2, the cursor at 3 clamps to 2, selects that row again,
        ' and then moves to 1.
        If cbSus.Checked = False AndAlso pozitieCurenta > listaCELULE.Count - 1 Then
            pozitieCurenta = 0
            MessageBox.Show("Cautarea a ajuns la sfarsit, o luam de la capat!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf cbSus.Checked = True AndAlso pozitieCurenta < 0 Then
            pozitieCurenta = listaCELULE.Count - 1
            MessageBox.Show("Cautarea a ajuns la inceput, o luam de la capat!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf pozitieCurenta > listaCELULE.Count - 1 Then
            pozitieCurenta = listaCELULE.Count - 1
        ElseIf pozitieCurenta < 0 Then
            pozitieCurenta = 0
        End If

        ' The whole row is highlighted by selecting every visible cell of the match's node, not
        ' just the stored column-0 cell.
        For i = 0 To frmAct.Gantt1.Grid.GridStructure.Columns.Count - 1
            If Not frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).Hide Then
                CType(listaCELULE(pozitieCurenta), Cell).GridNode.GetCell(i).Selected = True
            End If
        Next
        frmAct.Gantt1.Grid.MakeSureVisible(CType(listaCELULE(pozitieCurenta), Cell).GridNode)

        ' The cursor moves after selecting, so it points at the next match for the following
        ' click.
        If cbSus.Checked = False Then
            pozitieCurenta += 1
        Else
            pozitieCurenta -= 1
        End If

    End Sub

    Private Sub btnCautaToate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCautaToate.Click
        ' Shares the cached list, cursor and keys with the search button, so a rebuild here also
        ' resets the cursor to 0 for later single-step clicks.
        If Not cautareVeche.Equals(cbText.Text) OrElse Not coloanaVeche.Equals(cbCautare.Text) Then
            cautareVeche = cbText.Text
            coloanaVeche = cbCautare.Text
            'alegem coloana pe care se face cautarea
            Dim strFiltre As String = String.Empty
            listaCELULE.Clear()
            listaID.Clear()
            pozitieCurenta = 0

            For i As Integer = 0 To frmAct.Gantt1.Grid.GridStructure.Columns.Count - 1
                If Not (frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).Hide) AndAlso frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).DataSourceColumn.Equals(cbCautare.Text) Then

                    If frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).DataSourceColumnType.Name.Equals("String") Then
                        strFiltre = cbCautare.Text + " like '%" + EscapeLike(cbText.Text) + "%'"
                        Exit For
                    Else
                        Dim a As Integer
                        Try
                            a = CInt(cbText.Text)
                            strFiltre = cbCautare.Text + " = " + a.ToString()
                        Catch ex As Exception
                            MessageBox.Show("Cautarea nu a intors nici un rezultat!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End Try
                        Exit For
                    End If
                End If
            Next

            Dim rezultatFiltre() As DataRow = frmAct.currentDS.Activitate.Select("idSalvare = " & 99 & " AND " & strFiltre)
            Dim IDuri As New ArrayList
            For i As Integer = 0 To rezultatFiltre.Length - 1
                IDuri.Add(rezultatFiltre(i).Item("idActivitate"))
            Next

            For Each nod As GridNode In frmAct.Gantt1.Grid.GridStructure.RootNodes
                Dim dr As DataRow = CType(nod.ListItemWhenDataBound(), DataRowView).Row
                If IDuri.Contains(dr("idActivitate")) Then
                    listaCELULE.Add(nod.GetCell(0))
                End If
                frmAct.ParcurgereRecursivaGrid(nod, IDuri, listaCELULE)
            Next

        End If

        frmAct.Gantt1.Grid.GridStructure.ClearSelections()
        If listaCELULE.Count = 0 Then
            MessageBox.Show("Cautarea nu a intors nici un rezultat!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Each match is selected and scrolled into view in turn, so the grid ends showing the last
        ' match in the list. The cursor is left unchanged.
        For Each c As Cell In listaCELULE
            For i = 0 To frmAct.Gantt1.Grid.GridStructure.Columns.Count - 1
                If Not frmAct.Gantt1.Grid.GridStructure.Columns.Item(i).Hide Then
                    c.GridNode.GetCell(i).Selected = True
                    frmAct.Gantt1.Grid.MakeSureVisible(c.GridNode)
                End If
            Next
        Next

    End Sub
    Private Sub bgwCautare_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCautare.DoWork

    End Sub

    Private Sub bgwCautare_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwCautare.ProgressChanged
    End Sub

    Private Sub bgwCautare_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCautare.RunWorkerCompleted
    End Sub
End Class
