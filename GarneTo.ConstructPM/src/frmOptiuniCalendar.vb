''' <summary>
''' Edits a project's working calendar, which is kept in the first row of the dataset's "Proiect"
''' table: the standard hours per day ("numarOreStandard") and the working days ("zileLucratoare"),
''' a dash-separated list of day-code/hours pairs. The constructor parses that list and ticks the
''' matching check boxes and hour boxes, with code 0 feeding CheckBox7/tbDuminica and codes 1 to 6
''' feeding CheckBox1 to CheckBox6. OK writes the hours and rebuilds the pair list from the ticked
''' boxes, each day getting the standard hours. Cancel rolls the row back.
''' </summary>
Public Class frmOptiuniCalendar

    Private ds As PMDatasets.pmDataSet
    ''' <summary>
    ''' The row being edited; OK writes the new day list to it and Cancel reverts it.
    ''' </summary>
    Private dr As DataRow

    Public Sub New(ByRef ds As PMDatasets.pmDataSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ds = ds
        ' Assumes "Proiect" has at least one row; Rows(0) throws on an empty table.
        dr = ds.Tables("Proiect").Rows(0)
        ' The string is converted implicitly to the NumericUpDown's Decimal value.
        nud.Value = ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString

        'formatare sir de caractere cu Nr ore
        Dim zileLucratoare As String = dr("zileLucratoare").ToString
        Dim s() As String
        ' A value with no dash is read as a bare string of day digits and expanded with the
        ' standard hours, e.g. "135" with 8 hours becomes "1-8-3-8-5-8".
        If Not zileLucratoare.Contains("-") Then
            Dim zL As String = String.Empty
            For i As Integer = 0 To zileLucratoare.Length - 1
                zL += zileLucratoare.Chars(i) + "-"
                zL += ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString + "-"
            Next
            ' Dropping the trailing dash keeps Split from yielding an empty final element.
            If zL.Length > 0 AndAlso zL.Chars(zL.Length - 1).Equals(Char.Parse("-")) Then
                zL = zL.Remove(zL.Length - 1)
            End If
            zileLucratoare = zL
        End If
        s = zileLucratoare.Split("-")

        ' Integer division walks whole pairs only; an odd leftover element is ignored.
        For i As Integer = 0 To s.Length \ 2 - 1
            If Val(s(i * 2)) = 1 Then
                CheckBox1.Checked = True
                tbLuni.Text = Val(s(i * 2 + 1))
            End If
            If Val(s(i * 2)) = 2 Then
                CheckBox2.Checked = True
                tbMarti.Text = Val(s(i * 2 + 1))
            End If
            If Val(s(i * 2)) = 3 Then
                CheckBox3.Checked = True
                tbMierc.Text = Val(s(i * 2 + 1))
            End If
            If Val(s(i * 2)) = 4 Then
                CheckBox4.Checked = True
                tbJoi.Text = Val(s(i * 2 + 1))
            End If
            If Val(s(i * 2)) = 5 Then
                CheckBox5.Checked = True
                tbVineri.Text = Val(s(i * 2 + 1))
            End If
            If Val(s(i * 2)) = 6 Then
                CheckBox6.Checked = True
                tbSambata.Text = Val(s(i * 2 + 1))
            End If
            If Val(s(i * 2)) = 0 Then
                CheckBox7.Checked = True
                tbDuminica.Text = Val(s(i * 2 + 1))
            End If
        Next

    End Sub


#Region " Handles "

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim zL As String = String.Empty
        Dim s(), s0() As String

        ' The hours are stored before the days are checked, so a later early exit leaves them in
        ' the row until Cancel rejects the changes.
        If Not nud.Value.ToString.Trim.Equals(String.Empty) Then
            ds.Tables("Proiect").Rows(0).Item("numarOreStandard") = nud.Value
        Else
            MessageBox.Show("Setati numarul de ore.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim bK As String = String.Empty
        If IsDBNull(ds.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
            ' With no stored list, Monday to Friday (codes 1 to 5) at 8 hours is assumed.
            bK = "1-8-2-8-3-8-4-8-5-8"
        Else
            bK = ds.Tables("Proiect").Rows(0).Item("zileLucratoare")
        End If
        zL = String.Empty
        s0 = bK.Split("-")
        ' Rewrites every pair with the current standard hours; only the day codes survive.
        For i As Integer = 0 To s0.Length - 1 Step 2
            zL += s0(i) + "-"
            zL += ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString + "-"
        Next
        If zL.Chars(zL.Length - 1).Equals(Char.Parse("-")) Then
            zL = zL.Remove(zL.Length - 1)
        End If
        bK = zL

        ' Collects the bare codes, e.g. "1-8-3-8" gives "13"; only Saturday's branch depends on
        ' it.
        zL = String.Empty
        s0 = bK.Split("-")
        For i As Integer = 0 To s0.Length / 2 - 1
            zL += s0(i * 2)
        Next
        bK = String.Empty
        ' Pairs are emitted in code order 0, 1 to 6, e.g. Sunday, Monday and Wednesday ticked at 8
        ' hours give "0-8-1-8-3-8". The hour text boxes are not read.
        If CheckBox7.Checked Then
            If zL.Contains("0") Then
                bK += "0-" + nud.Value.ToString + "-"
            Else
                bK += "0-" + nud.Value.ToString + "-"
            End If
        End If
        If CheckBox1.Checked Then
            If zL.Contains("1") Then
                bK += "1-" + nud.Value.ToString + "-"
            Else
                bK += "1-" + nud.Value.ToString + "-"
            End If
        End If
        If CheckBox2.Checked Then
            If zL.Contains("2") Then
                bK += "2-" + nud.Value.ToString + "-"
            Else
                bK += "2-" + nud.Value.ToString + "-"
            End If
        End If
        If CheckBox3.Checked Then
            If zL.Contains("3") Then
                bK += "3-" + nud.Value.ToString + "-"
            Else
                bK += "3-" + nud.Value.ToString + "-"
            End If
        End If
        If CheckBox4.Checked Then
            If zL.Contains("4") Then
                bK += "4-" + nud.Value.ToString + "-"
            Else
                bK += "4-" + nud.Value.ToString + "-"
            End If
        End If
        If CheckBox5.Checked Then
            If zL.Contains("5") Then
                bK += "5-" + nud.Value.ToString + "-"
            Else
                bK += "5-" + nud.Value.ToString + "-"
            End If
        End If
        If CheckBox6.Checked Then
            If zL.Contains("6") Then
                ' This branch adds no trailing dash; the others rely on the trim below.
                bK += "6-" + nud.Value.ToString
            Else
                bK += "6-" + nud.Value.ToString + "-"
            End If
        End If
        If bK.Length > 0 AndAlso bK.Chars(bK.Length - 1).Equals(Char.Parse("-")) Then
            bK = bK.Remove(bK.Length - 1)
        End If
        ' At least one ticked day is required before saving.
        If bK.Equals(String.Empty) Then
            MessageBox.Show("Trebuie sa existe cel putin o zi lucratoare in saptamana!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Me.Close()

        ' Runs after Close because the handler continues; the row gets the new list.
        dr("zileLucratoare") = bK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Reverts every pending change on the row, including hours written by an OK that stopped
        ' at the empty-days warning.
        dr.RejectChanges()
    End Sub

    Private Sub tbLuni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbLuni.KeyPress, tbMarti.KeyPress, tbMierc.KeyPress, tbJoi.KeyPress, tbVineri.KeyPress, tbSambata.KeyPress, tbDuminica.KeyPress
        ' Only digits and control keys such as Backspace reach the hour boxes.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub nud_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud.Leave
        If nud.Value.ToString.Trim.Equals(String.Empty) Then
            ' Falls back to the hours stored in the row.
            nud.Value = ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString
        End If
    End Sub

#End Region

End Class
