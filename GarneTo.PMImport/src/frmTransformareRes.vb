' Lets the user convert the unit of measure of resources that share a name prefix but carry
' different units. The load step reads the matching resource/attachment rows into `_dt` and builds
' `_dtu`, with one row per distinct unit, for the grid and the combo box. Picking a target unit
' resets every ratio to 1 and hides the target unit's own row. Ratios typed in the grid are copied
' back onto all `_dt` rows of that unit. OK then rewrites prices and units in Resursa and
' multiplies quantities in Atasata by each ratio.
Imports GarneTo.PMClase

Public Class frmTransformareRes

    ''' <summary>
    ''' Resource name shown in the label; also the query parameter that selects which prefix group
    ''' is loaded.
    ''' </summary>
    Private _denumireRes As String
    ''' <summary>
    ''' Every loaded row, one per resource/activity/quantity combination, so one IDResursa can
    ''' appear several times.
    ''' </summary>
    Private _dt As New DataTable("UM")
    ''' <summary>
    ''' One row per distinct unit; replaced by a clone of `_dt` in fillGrid.
    ''' </summary>
    Private _dtu As New DataTable("UMunic")
    ''' <summary>
    ''' View over `_dtu` bound to the grid; its RowFilter hides the target unit.
    ''' </summary>
    Private _dvw As New DataView


    Public Sub New(ByVal denumireRes As String)
        InitializeComponent()
        Me._denumireRes = denumireRes
    End Sub

    ''' <summary>
    ''' New price is Pret / raport with the unit set to umfinal; a box at 10 with ratio 12 becomes
    ''' 0.8333 per piece. Rows whose unit already equals umfinal are skipped. Duplicate rows for one
    ''' resource write the same values computed from the loaded price, so nothing compounds.
    ''' </summary>
    Private Sub updateResursa()
        Dim strSQL As String
        Dim row As DataRow

        For Each row In Me._dt.Select()
            If row("UM").ToString <> row("umfinal").ToString Then
                strSQL = "UPDATE Resursa SET Pret=" & _
                         Utils.DecimalToString(CDec(row("Pret")) / CDec(row("raport"))) & _
                         ",UM='" & row("umfinal").ToString.Replace("'", "''") & _
                         "' WHERE IDResursa=" & row("IDResursa").ToString
                frmImportActivitati.ComandaQuery(strSQL, True)
            End If
        Next


    End Sub

    ''' <summary>
    ''' Quantities are multiplied by the ratio, for example 2 boxes times 12 gives 24 pieces.
    ''' </summary>
    Private Sub updateAtasat()
        Dim strSQL As String
        Dim row As DataRow

        ' Needed because the multiplication compounds: without this list, a resource with rows in
        ' three activities would be multiplied three times.
        Dim resurseActualizate As New List(Of String)

        For Each row In Me._dt.Select()
            If row("UM").ToString <> row("umfinal").ToString AndAlso _
               Not resurseActualizate.Contains(row("IDResursa").ToString) Then
                resurseActualizate.Add(row("IDResursa").ToString)
                strSQL = "UPDATE Atasata SET Cantitate=Cantitate * " & _
                         Utils.DecimalToString(CDec(row("Raport"))) & _
                         " WHERE IDResursa=" & row("IDResursa").ToString & _
                         ""
                frmImportActivitati.ComandaQuery(strSQL, True)
            End If
        Next

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The combo text must be non-empty before any database write.
        If Me.cmb1.Text <> "" Then
            ' Commits a pending grid edit, which runs CellValidating and copies the ratio into
            ' `_dt` before the updates read it.
            Me.gridUM.EndEdit()
            Me.updateResursa()
            Me.updateAtasat()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Selectati unitatea de masura in care se va transforma !")
        End If
    End Sub

    Private Sub frmTransformareRes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblResursa.Text = Me._denumireRes
        ' The new-unit box stays hidden until AdaugaUM is clicked.
        Me.txtUMNou.Visible = False
        Me.fillGrid()
    End Sub

    Private Sub fillGrid()
        Dim strSQL As String
        Dim cmd As OleDb.OleDbDataAdapter

        'creez structura tabelului
        Dim colNrcrt As New DataColumn("nrcrt", Type.GetType("System.Int32"))
        ' Added before Fill, so the query columns follow it and rows are numbered from 1.
        colNrcrt.AutoIncrement = True
        colNrcrt.AutoIncrementSeed = 1
        Me._dt.Columns.Add(colNrcrt)

        ' The prefix is the name up to and including its first space, or the whole name if it has
        ' no space. Only prefixes with more than one distinct unit are kept. Each row starts with
        ' raport 1 and an empty umfinal.
        strSQL = "SELECT xyz.* " & vbCrLf & _
                " FROM " & vbCrLf & _
                " (" & vbCrLf & _
                "   SELECT xxx.denumireComasat " & vbCrLf & _
                "   FROM " & vbCrLf & _
                "   (" & vbCrLf & _
                "       SELECT Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))) AS denumireComasat, Resursa.um " & vbCrLf & _
                "       FROM Resursa INNER JOIN Atasata ON (Resursa.idSalvare = Atasata.idSalvare) AND (Resursa.idResursa = Atasata.idResursa) " & vbCrLf & _
                "       GROUP BY Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))), Resursa.um" & vbCrLf & _
                "   ) AS xxx " & vbCrLf & _
                "   GROUP BY xxx.denumireComasat " & vbCrLf & _
                "   HAVING (((Count(xxx.um))>1))" & vbCrLf & _
                "  ) AS denumiriMultiple INNER JOIN " & vbCrLf & _
                " (" & vbCrLf & _
                "   SELECT Atasata.idActivitate, Atasata.cantitate, Resursa.denumire, Resursa.pret, Resursa.um, " & vbCrLf & _
                "       Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))) AS denumireComasat, Atasata.idResursa " & vbCrLf & _
                "       ,1 As raport,'' AS umfinal " & vbCrLf & _
                "   FROM Resursa INNER JOIN Atasata ON (Resursa.idSalvare = Atasata.idSalvare) AND (Resursa.idResursa = Atasata.idResursa) " & vbCrLf & _
                "   GROUP BY Atasata.idActivitate, Atasata.cantitate, Resursa.denumire, Resursa.pret, Resursa.um, " & vbCrLf & _
                "       Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))), Atasata.idResursa" & vbCrLf & _
                " ) AS xyz ON denumiriMultiple.denumireComasat = xyz.denumireComasat " & vbCrLf & _
                " WHERE xyz.denumireComasat=? " & vbCrLf & _
                " ORDER BY xyz.denumireComasat "


        cmd = New OleDb.OleDbDataAdapter(strSQL, DBUtils.ConnString)
        cmd.SelectCommand.Parameters.AddWithValue("?", If(Me._denumireRes, ""))
        cmd.Fill(_dt)

        Me._dtu = Me._dt.Clone
        Me._dtu.Rows.Clear()
        Dim row As DataRow
        ' Keeps the first row seen for each unit and adds that unit to the combo box once.
        For Each row In Me._dt.Select()
            If Me._dtu.Select("um='" & row("um").ToString & "'").Length = 0 Then
                Me._dtu.ImportRow(row)
                Me.cmb1.Items.Add(row("um").ToString)
            End If
        Next

        Me._dvw.Table = Me._dtu

        Me.gridUM.DataSource = Me._dvw
        Me.gridUM.Columns.Clear()
        Me.gridUM.Columns.AddRange(New DataGridViewColumn() {Me.colUMfinal, Me.colRap, Me.colUm})
    End Sub

    Private Sub gridUM_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles gridUM.CellValidating
        Dim strValoare As String = e.FormattedValue.ToString
        Dim valUM As String = CType(Me.gridUM.CurrentRow.DataBoundItem, DataRowView).Row.Item("um").ToString

        ' Only the ratio column is validated; other columns pass unchecked.
        Select Case Me.gridUM.Columns(e.ColumnIndex).Name.ToLower
            Case "colrap"
                If Not validare("raport", strValoare) Then
                    e.Cancel = True
                Else
                    Dim row As DataRow
                    ' The bound `_dtu` row gets the value through binding, while these rows in
                    ' `_dt` feed the database updates.
                    For Each row In Me._dt.Select("UM='" & valUM & "'")
                        row("raport") = CType(strValoare, Double)
                    Next
                End If
        End Select
    End Sub

    Private Function validare(ByVal coloana As String, ByVal valoare As String) As Boolean
        Select Case coloana
            Case "raport"
                If Not IsNumeric(valoare) Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    MessageBox.Show("Cantitatea tb sa fie un numar !")
                    Return False
                ElseIf CDbl(valoare) <= 0 Then
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    MessageBox.Show("Raportul tb sa fie un numar strict mai mare decat 0 !")
                    Return False
                Else
                    Return True
                End If
        End Select
        ' Any column name other than "raport" is rejected.
        Return False
    End Function

    Private Sub cmb1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb1.SelectionChangeCommitted
        Me.cmb1SelectItem()
    End Sub

    Private Sub AdaugaUM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugaUM.Click
        Me.txtUMNou.Text = ""
        Me.txtUMNou.Visible = True
    End Sub

    Private Sub txtUMNou_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUMNou.KeyUp
        Dim um As String = Me.txtUMNou.Text
        If um <> "" Then
            ' Enter adds the unit and selects it; if the text already exists, FindStringExact
            ' returns the first matching entry.
            If e.KeyData = Keys.Enter Then
                Me.cmb1.Items.Add(um)
                Dim indice As Integer = Me.cmb1.FindStringExact(um)
                Me.cmb1.SelectedIndex = indice
                Me.cmb1SelectItem()
                Me.txtUMNou.Text = ""
                Me.txtUMNou.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when no item is selected. Otherwise it sets the target in both tables and
    ''' resets all ratios to 1, so ratios entered for an earlier target are discarded.
    ''' </summary>
    Private Sub cmb1SelectItem()
        Dim row As DataRow
        If Me.cmb1.SelectedIndex > -1 Then
            For Each row In Me._dtu.Select
                row("umfinal") = cmb1.Text
            Next

            For Each row In Me._dt.Select
                row("umfinal") = Me.cmb1.Text
            Next

            For Each row In Me._dtu.Select
                row("raport") = 1
            Next

            For Each row In Me._dt.Select
                row("raport") = 1
            Next
            ' Rows already in the target unit need no ratio, so they are hidden from the grid.
            Me._dvw.RowFilter = "um<>'" & cmb1.Text.Replace("'", "''") & "'"
        End If
    End Sub

End Class
