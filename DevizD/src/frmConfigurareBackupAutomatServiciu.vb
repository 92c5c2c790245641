' Edits the automatic database backup schedules and how many backups are kept, then saves them to
' SQL Server and refreshes a backup configuration file. The shared Show opens the form as a modal
' dialog, and a one-shot timer loads both tables after the form appears. Add, edit and delete
' change only the in-memory table; OK deletes every stored schedule and inserts the current rows
' inside one transaction. Option Compare Text makes the string comparisons against combo box text
' case-insensitive.
Option Compare Text

Imports GarneTo.ConstanteBackupAutomat

Imports GarneTo.ConstanteBackupAutomat.dsBackupAutomat


Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilDB

Imports GarneTo.Utilitare.SetariFormatare

''' <summary>
''' Modal dialog built only through the shared Show, because the constructor is private.
''' </summary>
Public Class frmConfigurareBackupAutomatServiciu
    ''' <summary>
    ''' Used both by the data adapter in FillGrid and by the connection in salvare.
    ''' </summary>
    Private _dataBaseConnectionString As String
    ''' <summary>
    ''' Working copy of the schedules, bound to the grid; the database is touched only when OK
    ''' saves.
    ''' </summary>
    Private _dtSalvari As SalvareAutomataBazaDateDataTable
    ''' <summary>
    ''' Settings table; only its first row is read and shown in the retention and retry controls.
    ''' </summary>
    Private _dtVersiune As VersiuneDataTable
    ''' <summary>
    ''' Set by salvare when the transaction fails, so btnOK_Click keeps the dialog open.
    ''' </summary>
    Private _salvareEsuata As Boolean
    
    ''' <summary>
    ''' Loads no data here; FillGrid runs later from Timer1_Tick.
    ''' </summary>
    Private Sub New(ByVal dataBaseConnectionString As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MyBase.BackColor = CuloareFundalFereastraAplicatie


        Me._dataBaseConnectionString = dataBaseConnectionString


        FormateazaDataGridViewExport(Me.dgvConfigurareBackup)
    End Sub

    ''' <summary>
    ''' Shadows hides the inherited instance Show, so callers get a modal dialog and its result.
    ''' Using disposes the form once ShowDialog returns.
    ''' </summary>
    Public Shared Shadows Function Show(ByVal dataBaseConnectionString As String) As Windows.Forms.DialogResult
        Using frm As New frmConfigurareBackupAutomatServiciu(dataBaseConnectionString)

            Return frm.ShowDialog()
        End Using
    End Function
    ''' <summary>
    ''' Loads both tables, sets the computed display columns and fills the retention controls from
    ''' the first settings row. The grid is bound last, after the expressions are set.
    ''' </summary>
    Private Sub FillGrid()
        ' Unbinds the grid before a new table replaces the old one.
        Me.dgvConfigurareBackup.DataSource = Nothing


        Me._dtSalvari = New SalvareAutomataBazaDateDataTable
        ' Given a connection string, the adapter opens and closes its own connection for each
        ' Fill.
        Dim da As New SqlClient.SqlDataAdapter("SELECT * FROM SalvareAutomataBazaDate", _dataBaseConnectionString)
        da.Fill(Me._dtSalvari)

        ' Builds one text per schedule. Every IIF yields '' unless TipPornire matches its type, so
        ' the sum holds exactly one label. For the hourly type, the label, a line break,
        ' IntervalSalvare and ' zile' are joined. For both weekly types, each day whose numeric
        ' code occurs in ZileSelectateSalvare adds a line break and the day name. Example: codes
        ' for Luni and Joi give the label, then Luni, then Joi, each on its own line. The enum
        ' values are concatenated as their numbers, while ToString gives the day names.
        Me._dtSalvari.TipPornireAfisatColumn.Expression = _
        "IIF(" & Me._dtSalvari.TipPornireColumn.ColumnName & "=" & tipSalvare.LaFiecareOra & "" & _
        vbCrLf & "       , '" & getValoareAfisataDinEnum(tipSalvare.LaFiecareOra) & "'+'" & vbCrLf & "'+" & Me._dtSalvari.IntervalSalvareColumn.ColumnName & "+' zile'" & vbCrLf & _
        "       , ''" & vbCrLf & "   )+" & vbCrLf & _
        "IIF(" & Me._dtSalvari.TipPornireColumn.ColumnName & "=" & tipSalvare.ZilnicFixLaOraSpecificata & "" & _
        vbCrLf & "       , '" & getValoareAfisataDinEnum(tipSalvare.ZilnicFixLaOraSpecificata) & "'" & vbCrLf & "       , '')+" & vbCrLf & _
        "IIF(" & Me._dtSalvari.TipPornireColumn.ColumnName & "=" & tipSalvare.ZilnicDupaPornireagSoftWare & "" & vbCrLf & "       , '" & getValoareAfisataDinEnum(tipSalvare.ZilnicDupaPornireagSoftWare) & "'" & vbCrLf & "       ,'')+" & vbCrLf & _
        "IIF(" & Me._dtSalvari.TipPornireColumn.ColumnName & "=" & tipSalvare.SaptamanalFixEl1ZiSptSpecificata & "" & vbCrLf & "       , '" & getValoareAfisataDinEnum(tipSalvare.SaptamanalFixEl1ZiSptSpecificata) & "'+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Luni & "%', '" & vbCrLf & "   " & zileSaptamana.Luni.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Marti & "%', '" & vbCrLf & "   " & zileSaptamana.Marti.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Miercuri & "%', '" & vbCrLf & "   " & zileSaptamana.Miercuri.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Joi & "%', '" & vbCrLf & "   " & zileSaptamana.Joi.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Vineri & "%', '" & vbCrLf & "   " & zileSaptamana.Vineri.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Sambata & "%', '" & vbCrLf & "   " & zileSaptamana.Sambata.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Duminica & "%', '" & vbCrLf & "   " & zileSaptamana.Duminica.ToString & " ','')" & _
    vbCrLf & "       ,'')+" & vbCrLf & _
    "IIF(" & Me._dtSalvari.TipPornireColumn.ColumnName & "=" & tipSalvare.SaptamanalFixLaOraSpecificataInFiecare & "" & _
    vbCrLf & "       , '" & getValoareAfisataDinEnum(tipSalvare.SaptamanalFixLaOraSpecificataInFiecare) & "'+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Luni & "%', '" & vbCrLf & "   " & zileSaptamana.Luni.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Marti & "%', '" & vbCrLf & "   " & zileSaptamana.Marti.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Miercuri & "%', '" & vbCrLf & "   " & zileSaptamana.Miercuri.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Joi & "%', '" & vbCrLf & "   " & zileSaptamana.Joi.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Vineri & "%', '" & vbCrLf & "   " & zileSaptamana.Vineri.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Sambata & "%', '" & vbCrLf & "   " & zileSaptamana.Sambata.ToString & " ','')+" & vbCrLf & _
    "           IIF(" & Me._dtSalvari.ZileSelectateSalvareColumn.ColumnName & " LIKE '%" & zileSaptamana.Duminica & "%', '" & vbCrLf & "   " & zileSaptamana.Duminica.ToString & " ','')" & _
    vbCrLf & "       ,'')+" & vbCrLf & _
      "IIF(" & Me._dtSalvari.TipPornireColumn.ColumnName & "=" & tipSalvare.ManualPornestePrinButonulDeMaiJos & "" & _
    vbCrLf & "       , '" & getValoareAfisataDinEnum(tipSalvare.ManualPornestePrinButonulDeMaiJos) & "'" & vbCrLf & _
    "       ,'')+" & vbCrLf & "''"
        ' A last-run date equal to the ValoareDataNeexecutat value is shown as 'Neexecutat'; any
        ' other date is shown as is.
        Me._dtSalvari.DataUltimeiExecutiiEfectuateAfisatColumn.Expression = "IIF(DataUltimeiExecutiiEfectuate=" & DataOraCompletInString(UtilConstanteBackupAutomat.ValoareDataNeexecutat) & ", " & "'Neexecutat'" & ",DataUltimeiExecutiiEfectuate)"

        ' A next-run date equal to the ValoareDataIncheiat value is shown as 'Incheiat'.
        Me._dtSalvari.DataUrmatoareiExecutiiDeEfectuatAfisatColumn.Expression = "IIF(DataUrmatoareiExecutiiDeEfectuat=" & DataOraCompletInString(UtilConstanteBackupAutomat.ValoareDataIncheiat) & ", " & "'Incheiat'" & ",DataUrmatoareiExecutiiDeEfectuat)"

        Me._dtVersiune = New VersiuneDataTable
        ' Reuses the same adapter and connection string for the settings table.
        da.SelectCommand.CommandText = "SELECT * FROM Versiune"
        da.Fill(Me._dtVersiune)


        ' The first retention type shows only its label. The other two show ValoarePastrareSalvari
        ' followed by ' salvari' or ' zile', so a value of 7 reads as 7 salvari or 7 zile.
        Me._dtVersiune.TipPastrareSalvariAfisatColumn.Expression = _
        "IIF(" & Me._dtVersiune.TipPastrareSalvariColumn.ColumnName & "=" & tipPastrareSalvari.PastreazaSalvariAdaugateInUltimele & "" & _
        ", '" & getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaSalvariAdaugateInUltimele) & "','')+" & vbCrLf & _
        "IIF(" & Me._dtVersiune.TipPastrareSalvariColumn.ColumnName & "=" & tipPastrareSalvari.PastreazaUltimeleSalvariEfectuate & "" & _
        ", '' + ValoarePastrareSalvari + ' salvari','')+" & vbCrLf & _
        "IIF(" & Me._dtVersiune.TipPastrareSalvariColumn.ColumnName & "=" & tipPastrareSalvari.PastreazaSalvariPeUltimele & "" & _
        ", '' + ValoarePastrareSalvari + ' zile','')+" & vbCrLf & _
        "''"

        ' Needs at least one row in Versiune; an empty table makes this throw.
        Dim drVersiune As VersiuneRow = Me._dtVersiune.Rows(0)
        ' The combo lists the display texts, and salvare maps the selected text back to the enum
        ' by comparing it against these same texts.
        Me.cmbTipPastrareSalvari.Items.Add(getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaSalvariAdaugateInUltimele))
        Me.cmbTipPastrareSalvari.Items.Add(getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaUltimeleSalvariEfectuate))
        Me.cmbTipPastrareSalvari.Items.Add(getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaSalvariPeUltimele))

        ' A null retention type falls back to the first type.
        If (drVersiune.IsTipPastrareSalvariNull) Then
            Me.cmbTipPastrareSalvari.Text = getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaSalvariAdaugateInUltimele)
        Else
            Me.cmbTipPastrareSalvari.Text = getValoareAfisataDinEnum(CType(drVersiune.TipPastrareSalvari, tipPastrareSalvari))
        End If

        If (drVersiune.IsValoarePastrareSalvariNull) Then
            ' Defaults when the column is null; the value must lie within the control's Minimum
            ' and Maximum or the assignment throws.
            Me.nudValoarePastrareSalvari.Value = 10
        Else
            Me.nudValoarePastrareSalvari.Value = drVersiune.ValoarePastrareSalvari
        End If

        If (drVersiune.IsNumarReincercariNull) Then
            Me.nudNumarReincercari.Value = 5
        Else
            Me.nudNumarReincercari.Value = drVersiune.NumarReincercari
        End If


        ' Binds the grid last, so the computed columns are already defined.
        Me.dgvConfigurareBackup.DataSource = Me._dtSalvari
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first, so the timer fires only once per Load and FillGrid runs after the form
        ' is shown.
        Me.Timer1.Enabled = False

        FillGrid()
    End Sub

    Private Sub frmConfigurareBackupAutomatServiciu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Creates a detached row, lets the edit dialog fill it, and adds it only when that dialog
    ''' returns OK.
    ''' </summary>
    Private Sub tsmiAdaugareNou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAdaugareNou.Click
        Dim dr As SalvareAutomataBazaDateRow = Me._dtSalvari.NewSalvareAutomataBazaDateRow

        ' Puts the new row after the current last position; for positions 1, 2 and 3 it gets 4.
        ' Compute over an empty table returns DBNull.
        dr.Pozitie = getLongValue(Me._dtSalvari.Compute("MAX(Pozitie)", "")) + 1

        If frmAdaugareModificareBackupAutomat.Show(dr) = DialogResult.OK Then

            Me._dtSalvari.AddSalvareAutomataBazaDateRow(dr)
            ' Marks the row unchanged. Nothing reaches the database until salvare runs.
            Me._dtSalvari.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing without a current row bound to a DataRowView. The edit dialog works on the
    ''' bound row itself.
    ''' </summary>
    Private Sub tsmiEditare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiEditare.Click
        If Me.dgvConfigurareBackup.CurrentRow Is Nothing OrElse Not TypeOf Me.dgvConfigurareBackup.CurrentRow.DataBoundItem Is DataRowView Then
            Return
        End If
        Dim dr As SalvareAutomataBazaDateRow = CType(CType(Me.dgvConfigurareBackup.CurrentRow.DataBoundItem, DataRowView).Row, SalvareAutomataBazaDateRow)

        If frmAdaugareModificareBackupAutomat.Show(dr) = DialogResult.OK Then
            Me._dtSalvari.AcceptChanges()
        End If
    End Sub

    Private Sub tsmiStergere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiStergere.Click
        ' Several selected cells in one row set the same flag, so each row is marked once no
        ' matter how many of its cells are selected.
        For Each dgvCell As DataGridViewCell In Me.dgvConfigurareBackup.SelectedCells
            Dim dr As SalvareAutomataBazaDateRow = CType(CType(dgvCell.OwningRow.DataBoundItem, DataRowView).Row, SalvareAutomataBazaDateRow)
            dr.DeSters = True
        Next


        ' Select returns an array snapshot, so deleting rows does not disturb the loop. The filter
        ' keeps rows whose DeSters flag is true.
        For Each dr As SalvareAutomataBazaDateRow In Me._dtSalvari.Select("DeSters")
            dr.Delete()
        Next

        ' Closes the gaps the deleted rows leave in Pozitie.
        RecalcularePozitii()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' salvare reports its own errors in a message box and does not rethrow. When the save did
        ' not commit, the configuration file is not written and the dialog stays open.
        Me._salvareEsuata = False
        Call salvare()
        If Me._salvareEsuata Then
            Return
        End If

        ' Runs only after the transaction committed.
        salveazaFisierConfigurareBackUp()

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Replaces all stored schedules with the in-memory rows and updates the settings in a single
    ''' transaction, so a failure leaves the database as it was.
    ''' </summary>
    Private Sub salvare()
        ' Commits pending deletes, which removes those rows from the table, so the insert loop
        ' sees only remaining rows.
        Me._dtSalvari.AcceptChanges()

        ' Renumbers Pozitie as 1 to n before the rows are written.
        Me.RecalcularePozitii()


        Dim cn As New SqlClient.SqlConnection(Me._dataBaseConnectionString)
        cn.Open()

        Dim strSQL As String
        Dim tr As SqlClient.SqlTransaction = cn.BeginTransaction

        Try
            ' Empties the table first; every current row is then inserted again.
            strSQL = "DELETE FROM SalvareAutomataBazaDate"
            executeNonQuery(strSQL, cn, tr)


            For Each dr As SalvareAutomataBazaDateRow In Me._dtSalvari
                ' Missing start and last-run dates become the current time, a missing interval
                ' becomes 1 and missing days become an empty string. These defaults are written
                ' into the in-memory rows too.
                If (dr.IsDataPornirePrimaNull) Then
                    dr.DataPornirePrima = Now
                End If

                If (dr.IsDataPornireUltimaNull) Then
                    dr.DataPornireUltima = Now
                End If

                If (dr.IsDataUltimeiExecutiiEfectuateNull()) Then
                    dr.DataUltimeiExecutiiEfectuate = Now
                End If

                If (dr.IsIntervalSalvareNull) Then
                    dr.IntervalSalvare = 1
                End If


                If (dr.IsZileSelectateSalvareNull) Then
                    dr.ZileSelectateSalvare = ""
                End If

                If (dr.IsDataUltimeiExecutiiEfectuateNull()) Then
                    dr.DataUltimeiExecutiiEfectuate = Now
                End If

                ' DataUrmatoareiExecutiiDeEfectuat gets no default above. If it is null, the typed
                ' getter throws and the catch rolls back the whole save. Single quotes in
                ' ZileSelectateSalvare are doubled so the text stays a SQL literal.
                strSQL = _
                "INSERT INTO SalvareAutomataBazaDate" & vbCrLf & _
                "	(" & vbCrLf & _
                "		  Pozitie" & vbCrLf & _
                "		, TipPornire" & vbCrLf & _
                "		, DataPornirePrima" & vbCrLf & _
                "		, DataPornireUltima" & vbCrLf & _
                "		, DataUrmatoareiExecutiiDeEfectuat" & vbCrLf & _
                "		, DataUltimeiExecutiiEfectuate" & vbCrLf & _
                "		, IntervalSalvare" & vbCrLf & _
                "		, ZileSelectateSalvare" & vbCrLf & _
                "	)" & vbCrLf & _
                "     VALUES" & vbCrLf & _
                "	(" & vbCrLf & _
                "		  " & dr.Pozitie & vbCrLf & _
                "		, " & dr.TipPornire & vbCrLf & _
                "		, " & DataOraCompletInString(dr.DataPornirePrima) & vbCrLf & "" & _
                "		, " & DataOraCompletInString(dr.DataPornireUltima) & vbCrLf & "" & _
                "		, " & DataOraCompletInString(dr.DataUrmatoareiExecutiiDeEfectuat) & vbCrLf & "" & _
                "		, " & DataOraCompletInString(dr.DataUltimeiExecutiiEfectuate) & vbCrLf & _
                "		, " & dr.IntervalSalvare & vbCrLf & _
                "		, '" & dr.ZileSelectateSalvare.Replace("'", "''") & "'" & vbCrLf & _
                "	)   "
                executeNonQuery(strSQL, cn, tr)
            Next

            Dim drVersiune As VersiuneRow = Me._dtVersiune.Rows(0)

            ' Stays the first type when the combo text matches none of the three labels.
            Dim tipPastrare As tipPastrareSalvari = tipPastrareSalvari.PastreazaSalvariAdaugateInUltimele
            Select Case Me.cmbTipPastrareSalvari.Text
                Case getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaSalvariAdaugateInUltimele)
                    tipPastrare = tipPastrareSalvari.PastreazaSalvariAdaugateInUltimele
                Case getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaUltimeleSalvariEfectuate)
                    tipPastrare = tipPastrareSalvari.PastreazaUltimeleSalvariEfectuate
                Case getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaSalvariPeUltimele)
                    tipPastrare = tipPastrareSalvari.PastreazaSalvariPeUltimele
            End Select

            ' Has no WHERE clause, so every row of Versiune gets these values.
            strSQL = _
            "   UPDATE Versiune " & vbCrLf & _
            "	SET NumarReincercari =" & Me.nudNumarReincercari.Value & vbCrLf & _
            "		, TipPastrareSalvari = " & tipPastrare & vbCrLf & _
            "		, ValoarePastrareSalvari = " & Me.nudValoarePastrareSalvari.Value & ""
            executeNonQuery(strSQL, cn, tr)

            tr.Commit()
        Catch x As Exception
            ' Reports the error and flags the failure; the exception is not rethrown.
            Me._salvareEsuata = True
            MessageBox.Show(x.ToString)
        Finally
            ' After a successful Commit, Rollback throws and the empty Catch swallows it. After a
            ' failure, Rollback undoes the delete and the inserts.
            Try
                tr.Rollback()
            Catch
            End Try


            cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Numbers the rows that are not deleted, in their current Pozitie order, as 1 to n; positions
    ''' 2, 5 and 9 become 1, 2 and 3.
    ''' </summary>
    Private Sub RecalcularePozitii()
        Dim pozitie As Integer = 0
        For Each dr As SalvareAutomataBazaDateRow In Me._dtSalvari.Select("", "Pozitie")
            pozitie = pozitie + +1
            dr.Pozitie = pozitie
        Next
    End Sub
    ''' <summary>
    ''' Rewrites the backup configuration file only when it already exists. It writes key=value
    ''' lines for the server, credentials, timeout and refresh interval. Any error is swallowed, so
    ''' the dialog still closes.
    ''' </summary>
    Public Shared Sub salveazaFisierConfigurareBackUp()
        If (System.IO.File.Exists(Application.StartupPath & "\Backup Garneto\" & "BackupGarneTo" & ".isconfig") = True) Then
            Try
                Dim arrlST As New ArrayList

                Dim folderParinteBaze As String = FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(False)

                arrlST.Add("Server SQL=local")

                ' get Server SQL Credentials
                Dim modAutentificareServerSQL As Long = GarneTo.Utilitare.Optim.getLongValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "ServerAuthenticationMode"), 0)
                Dim UserNameServerSQL As String = (GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "ServerUserName")).ToString
                Dim PasswordServerSQL As String = (GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("", "ServerPassword")).ToString

                If (modAutentificareServerSQL = 1) Then
                    arrlST.Add("Server User Name=" & UserNameServerSQL)
                    arrlST.Add("Server Password=" & PasswordServerSQL)
                Else
                    arrlST.Add("Server User Name=" & "garneto")
                    arrlST.Add("Server Password=" & "<PASSWORD_PLACEHOLDER>")
                End If

                arrlST.Add("Connection TimeOut=300")
                ' Both values are in seconds; 300 seconds is five minutes.
                arrlST.Add("Interval refresh=300") ' 5 minute


                ' Output mode overwrites the file. File number 1 is hard-coded and closed right
                ' after the lines are written.
                FileOpen(1, Application.StartupPath & "\Backup Garneto\" & "BackupGarneTo" & ".isconfig", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                For Each ST As String In arrlST
                    PrintLine(1, ST)
                Next
                FileClose(1)

            Catch x As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Hides the numeric value for the first retention type, which shows no count or number of
    ''' days, and shows it for the other two.
    ''' </summary>
    Private Sub cmbTipPastrareSalvari_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipPastrareSalvari.SelectedIndexChanged
        Select Case Me.cmbTipPastrareSalvari.Text
            Case getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaSalvariAdaugateInUltimele)
                Me.nudValoarePastrareSalvari.Visible = False
            Case getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaUltimeleSalvariEfectuate)
                Me.nudValoarePastrareSalvari.Visible = True
            Case getValoareAfisataDinEnum(tipPastrareSalvari.PastreazaSalvariPeUltimele)
                Me.nudValoarePastrareSalvari.Visible = True
        End Select

    End Sub

    Private Sub dgvConfigurareBackup_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvConfigurareBackup.RowPrePaint
        If (e.RowIndex >= 0) Then
            Dim dgvRow As DataGridViewRow = Me.dgvConfigurareBackup.Rows(e.RowIndex)
        End If
    End Sub
End Class
