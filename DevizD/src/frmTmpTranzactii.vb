' Runs a chosen statement (select, insert, update or delete) against table t1 a given number of
' times and logs each pass to txtRezultat. The statement can run inside one transaction and carry
' a table hint built by withLock from the checked lock option.
Option Compare Text
Option Strict On
Option Explicit On
Option Infer Off
Imports System.Data.SqlClient

Public Class frmTmpTranzactii

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Me.Cursor = Cursors.WaitCursor
        ' The count must pass the long check before any statement runs; a count of zero or below
        ' passes but runs no loop.
        If GarneTo.Utilitare.Validare.isLong(txtCicluri.Text) <> GarneTo.Utilitare.Validare.RaspunsNumeric.OK Then
            MessageBox.Show("Introduceti valori numerice pentru a putea continua", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCicluri.SelectAll()
        ElseIf Not rbSelect.Checked AndAlso Not rbInsert.Checked AndAlso Not rbUpdate.Checked AndAlso Not rbDelete.Checked Then
            MessageBox.Show("Neselectat Select sau Update", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            txtRezultat.Clear()

            Dim cmd As New SqlCommand()
            cmd.Connection = New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout

            Try
                cmd.Connection.Open()
                ' The transaction is stored on the command so every later ExecuteNonQuery and Fill
                ' on this connection runs inside it.
                If cbCuTranzactie.Checked Then cmd.Transaction = cmd.Connection.BeginTransaction()

                Dim daSelect As New SqlDataAdapter
                Dim dtS As New DataTable
                If rbSelect.Checked Then
                    For i As Long = 1 To CLng(txtCicluri.Text)
                        cmd.CommandText = "SELECT * FROM t1" & withLock()

                        ' One adapter and one table are reused; clearing dtS after each Fill keeps
                        ' rows from piling up across passes.
                        daSelect.SelectCommand = cmd
                        daSelect.Fill(dtS)
                        txtRezultat.AppendText("select t1 " & CStr(i) & vbNewLine)
                        dtS.Clear()
                    Next
                ElseIf rbInsert.Checked Then
                    For i As Long = 1 To CLng(txtCicluri.Text)
                        cmd.CommandText = "INSERT INTO t1" & withLock() & vbNewLine & _
                                          "                      (c1, c2)" & vbNewLine & _
                                        "VALUES     ('a','b')"
                        cmd.ExecuteNonQuery()
                    Next
                    ' Inserts log one total line rather than one line per pass; a count of 0 still
                    ' logs "inserate 0".
                    txtRezultat.AppendText("inserate " & txtCicluri.Text & vbNewLine)

                ElseIf rbUpdate.Checked Then

                    For i As Long = 1 To CLng(txtCicluri.Text)
                        cmd.CommandText = "UPDATE    t1" & withLock() & vbNewLine & _
                                          "SET              c1 = 'aa', c2 = 'bb'"

                        cmd.ExecuteNonQuery()
                        txtRezultat.AppendText("update t1 " & CStr(i) & vbNewLine)
                    Next
                ElseIf rbDelete.Checked Then
                    ' Delete runs once whatever the count, and logs the number of rows affected.
                    cmd.CommandText = "DELETE FROM t1" & withLock()

                    txtRezultat.AppendText("sters " & CStr(cmd.ExecuteNonQuery()) & vbNewLine)
                End If

                txtRezultat.AppendText(vbNewLine & "GATA (nu ca ar fi facut mare lucru...)")

                ' The commit happens only after every pass succeeded; any exception skips it.
                If cbCuTranzactie.Checked Then cmd.Transaction.Commit()

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Try
                    ' A rollback is tried on every exit. After a commit, or with no transaction,
                    ' it throws and the error is ignored, so only uncommitted work is undone.
                    cmd.Transaction.Rollback()
                Catch
                End Try

                Try
                    cmd.Connection.Close()
                Catch
                End Try
            End Try
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Function withLock() As String
        ' With no lock option checked, no hint is added.
        If Not rbNoLock.Checked AndAlso Not rbRowLock.Checked AndAlso Not rbTabLock.Checked Then Return String.Empty
        Dim strRet As String = " WITH "

        ' Each checked option adds its own caption in parentheses. For example, a checked button
        ' captioned ROWLOCK yields " WITH (ROWLOCK)".
        If rbNoLock.Checked Then
            strRet &= "(" & rbNoLock.Text & ")"
        End If
        If rbRowLock.Checked Then
            strRet &= "(" & rbRowLock.Text & ")"
        End If
        If rbTabLock.Checked Then
            strRet &= "(" & rbTabLock.Text & ")"
        End If

        Return strRet
    End Function
End Class
