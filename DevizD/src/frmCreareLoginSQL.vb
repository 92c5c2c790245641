' Lists the server's SQL-authentication logins in a grid, lets the user add, re-password or delete
' them locally, and applies the changes to the server only when OK is pressed. All edits go into
' one DataTable whose extra flag columns record what is pending for each login. The grid shows
' that table through DataView1, which hides rows flagged as deleted. On OK, the server is switched
' to mixed authentication if needed, then each row is turned into a DROP, ALTER or CREATE LOGIN
' statement according to its flags.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Public Class frmCreareLoginSQL

    ''' <summary>
    ''' Working copy of the logins, one row per login plus the pending-change flags; the grid, the
    ''' menu handlers and btnOK_Click all read or change this same table.
    ''' </summary>
    Private _dt As New DataTable("zece_negri_mititei")

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        dgvUseriSQL.AutoGenerateColumns = False

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaDataGridViewExport(dgvUseriSQL)

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub frmCreareLoginSQL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading is deferred to the timer's first tick so the form is shown before the server
        ' query runs.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first so the list is filled only once.
        Timer1.Enabled = False
        fillusers()
    End Sub

    Private Sub fillusers()

        ' Type 'S' selects SQL logins only, and sa is left out; the constant columns start every
        ' server login as unchanged, not deleted and not added.
        Dim SQLString As String = _
        "   SELECT name AS NumeUtilizator, 'neschimbat' AS TipParola, '' AS Parola, CAST(0 AS BIT) AS ParolaSchimbata, CAST(0 AS BIT) AS Sters, CAST(0 AS BIT) AS Adaugat " & vbNewLine & _
        "   FROM sys.server_principals " & vbNewLine & _
        "   WHERE type='S' AND name<>'sa'"

        Dim da As New SqlDataAdapter(SQLString, utilDB.serverConnectionString("", 60))
        da.Fill(_dt)

        DataView1.Table = _dt
        ' The grid is bound once the view has the table's columns, so that its columns find them.
        dgvUseriSQL.DataSource = DataView1
        ' Deleted rows stay in _dt so that btnOK_Click can still find and drop them.
        DataView1.RowFilter = "NOT Sters"

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim sqlConn As New SqlClient.SqlConnection(utilDB.serverConnectionString("", 60))
        Dim sqlComm As String = ""
        Dim dt As New DataTable
        Dim da As SqlDataAdapter

        da = New SqlDataAdapter("exec xp_instance_regread  N'HKEY_LOCAL_MACHINE', N'Software\\Microsoft\\MSSQLServer\\MSSQLServer', N'LoginMode'", sqlConn.ConnectionString)
        da.Fill(dt)

        ' LoginMode 2 means mixed Windows and SQL authentication; if the read returns no row, the
        ' registry is left untouched.
        If dt.Select().Length > 0 AndAlso Optim.getIntegerValue(dt.Select()(0).Item("Data")) <> 2 Then
            ' nu este setata autentificarea mixta pentru securitate SQL
            Try
                sqlComm = "EXEC xp_instance_regwrite N'HKEY_LOCAL_MACHINE', N'Software\\Microsoft\\MSSQLServer\\MSSQLServer', N'LoginMode', REG_DWORD, 2"
                utilDB.executeNonQuery(sqlComm, sqlConn)
            Catch ex As Exception
                Dim msg As New msgErr(ex.ToString, "Eroare setare LOGIN SQL.")
                msg.ShowDialog()
            End Try

        End If

        ' Select with no filter returns every row, including those hidden by the grid's filter.
        For Each dr As DataRow In _dt.Select
            If Optim.getBoolValue(dr.Item("Sters")) Then
                ' A login that was added and then deleted in this session never existed on the
                ' server, so no statement is sent for it.
                If Not Optim.getBoolValue(dr.Item("Adaugat")) Then
                    ' Closing brackets are doubled so the name stays inside its bracketed
                    ' identifier; quotes in string literals are doubled the same way below.
                    sqlComm = "DROP LOGIN [" & Replace(dr.Item("NumeUtilizator").ToString, "]", "]]") & "]"
                    utilDB.executeNonQuery(sqlComm, sqlConn)
                End If
            Else
                ' An added row whose password is edited has both flags True, so it skips ALTER and
                ' goes to CREATE with the latest password.
                If Optim.getBoolValue(dr.Item("ParolaSchimbata")) AndAlso Not Optim.getBoolValue(dr.Item("Adaugat")) Then
                    sqlComm = "ALTER LOGIN [" & Replace(dr.Item("NumeUtilizator").ToString, "]", "]]") & "] WITH PASSWORD='" & Replace(dr.Item("Parola").ToString, "'", "''") & "'"
                    utilDB.executeNonQuery(sqlComm, sqlConn)
                ElseIf Optim.getBoolValue(dr.Item("Adaugat")) Then
                    sqlComm = "CREATE LOGIN [" & Replace(dr.Item("NumeUtilizator").ToString, "]", "]]") & "] WITH PASSWORD='" & Replace(dr.Item("Parola").ToString, "'", "''") & "', DEFAULT_DATABASE=[master], CHECK_EXPIRATION=OFF, CHECK_POLICY=OFF"
                    utilDB.executeNonQuery(sqlComm, sqlConn)
                    ' Every newly created login is given the sysadmin server role.
                    sqlComm = "EXEC master..sp_addsrvrolemember @loginame = '" & Replace(dr.Item("NumeUtilizator").ToString, "'", "''") & "', @rolename = 'sysadmin'"
                    utilDB.executeNonQuery(sqlComm, sqlConn)
                End If
            End If
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    End Sub

    Private Sub AdaugareUtilizatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugareUtilizatorToolStripMenuItem.Click
        Dim frm As frmEditareUser
        Dim user_ok As Boolean = False
        Dim dr As DataRow

        frm = New frmEditareUser("")

        ' The dialog is shown again after a name clash until a unique name is entered or the user
        ' cancels.
        While user_ok = False AndAlso frm.ShowDialog = Windows.Forms.DialogResult.OK
            ' The check covers rows flagged as deleted too, so a name deleted in this session
            ' cannot be re-added before OK.
            If _dt.Select("NumeUtilizator='" & Replace(frm.nume, "'", "''") & "'").Length = 0 Then
                user_ok = True

                dr = _dt.NewRow
                _dt.Rows.Add(dr)
                dr.Item("NumeUtilizator") = frm.nume
                dr.Item("TipParola") = "setata"
                dr.Item("Parola") = frm.parola
                dr.Item("ParolaSchimbata") = False
                dr.Item("Sters") = False
                dr.Item("Adaugat") = True
            Else
                frm.ErrorProvider1.SetError(frm.tbUser, "Utilizatorul acesta exista deja! Introduceti alt nume.")
            End If
        End While

    End Sub

    Private Sub EditareParolaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditareParolaToolStripMenuItem.Click
        Dim dr As DataRow
        Dim frm As frmEditareUser

        If dgvUseriSQL.CurrentRow Is Nothing Then Exit Sub

        ' The grid is bound to DataView1, so each bound item is a DataRowView over a row of _dt.
        dr = CType(dgvUseriSQL.CurrentRow.DataBoundItem, DataRowView).Row

        frm = New frmEditareUser(dr.Item("NumeUtilizator").ToString)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            dr.Item("TipParola") = "setata"
            dr.Item("Parola") = frm.parola
            dr.Item("ParolaSchimbata") = True
        End If

    End Sub

    Private Sub StergereUtilizatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StergereUtilizatorToolStripMenuItem.Click
        Dim dr As DataRow

        If dgvUseriSQL.CurrentRow Is Nothing Then Exit Sub

        dr = CType(dgvUseriSQL.CurrentRow.DataBoundItem, DataRowView).Row

        ' Setting the flag makes DataView1's filter hide the row at once; the server login is
        ' dropped only on OK.
        dr.Item("Sters") = True

    End Sub
End Class
