' Lets the user choose, for each database in the supplied table not already flagged Salvare, the
' weekdays on which a backup job runs, whether that job is active, and the time of day it starts.
' The grid is filled from the TestScheduledJobs tables: verificaJobExistent looks a job up by the
' database name and records whether it is enabled in the shared flag jobulEsteActiv, and
' getZileActive reads its stored day list. Grid clicks only toggle 0/1 cells in dtBazeActiv. Only
' salveaza writes to the server: for each active row it removes any existing job and builds a new
' one, and for each inactive row it removes an enabled job.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Public Class frmConfigurareBackupAutomat
    Dim dsFm As New dsFileManagementNew.BazeDateDataTable
    Dim WithEvents dtBazeActiv As New DataTable
    Dim cnn As SqlClient.SqlConnection
    ''' <summary>
    ''' Set by every call to verificaJobExistent and read by callers right after that call, so
    ''' reading it before the next lookup is what keeps it matched to the right database.
    ''' </summary>
    Dim jobulEsteActiv As Boolean = False
    Public Sub New(ByVal datatablebaze As dsFileManagementNew.BazeDateDataTable)

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs before the TestScheduledJobs connection is built, because fillBaze queries that
        ' database at once.
        updateDBClient.CreareBazaTestScheduledJobs(True)
        cnn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString("TestScheduledJobs"))
        dsFm = datatablebaze
        ' generareDt must run before fillBaze, since Rows.Add there fills the columns by position.
        generareDt()
        fillBaze()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub generareDt()
        dtBazeActiv.Columns.Add("Denumire")
        dtBazeActiv.Columns.Add("Activ", Type.GetType("System.Int32"))
        dtBazeActiv.Columns.Add("Luni", Type.GetType("System.Int32"))
        dtBazeActiv.Columns.Add("Marti", Type.GetType("System.Int32"))
        dtBazeActiv.Columns.Add("Miercuri", Type.GetType("System.Int32"))
        dtBazeActiv.Columns.Add("Joi", Type.GetType("System.Int32"))
        dtBazeActiv.Columns.Add("Vineri", Type.GetType("System.Int32"))
        dtBazeActiv.Columns.Add("Sambata", Type.GetType("System.Int32"))
        dtBazeActiv.Columns.Add("Duminica", Type.GetType("System.Int32"))
    End Sub

    Private Sub fillBaze()
        dtBazeActiv.Clear()
        For Each bazeDateRow As dsFileManagementNew.BazeDateRow In dsFm.Select
            ' Databases flagged Salvare are left out of the grid entirely.
            If bazeDateRow.Salvare Then Continue For
            ' Passing False means Activ reflects only the job's isEnabled value; a row with no job
            ' gets Activ 0 and all days 0, because zile stays empty.
            Dim JOBID As Long = verificaJobExistent(bazeDateRow("Denumire").ToString, False)
            Dim activ As Integer = 0
            If jobulEsteActiv Then activ = 1

            Dim zile As String = ""
            If JOBID > 0 Then
                zile = getZileActive(JOBID)
            End If
            Dim luni As Integer = existaZi(zile, 1)
            Dim marti As Integer = existaZi(zile, 2)
            Dim miercuri As Integer = existaZi(zile, 3)
            Dim joi As Integer = existaZi(zile, 4)
            Dim vineri As Integer = existaZi(zile, 5)
            Dim sambata As Integer = existaZi(zile, 6)
            Dim duminica As Integer = existaZi(zile, 7)
            ' Values follow the column order set in generareDt: name, Activ, then Monday through
            ' Sunday.
            dtBazeActiv.Rows.Add(bazeDateRow.Denumire, activ, luni, marti, miercuri, joi, vineri, sambata, duminica)
        Next
        dgvBaze.DataSource = dtBazeActiv.DefaultView
    End Sub

    Private Function verificaJobExistent(ByVal denumireBaza As String, ByVal activeaza As Boolean) As Long

        ' Reset first so a name with no matching job leaves the flag False.
        jobulEsteActiv = False
        Dim jobul_arhivare_activ As String
        ' Apostrophes are doubled so the name stays inside the SQL literal, for example O'Brien
        ' becomes O''Brien.
        Dim denumireSql As String = Replace(denumireBaza, "'", "''")
        Dim sql As String = "SELECT isEnabled FROM ScheduledJobs WHERE JobName = '" & denumireSql & "'"
        jobul_arhivare_activ = Optim.getStringValue(utilDB.executeScalar(sql, cnn))

        ' Returns 0 when no job has this name, which callers test as "no job".
        Dim JOB_ID As Long = Optim.getLongValue(utilDB.executeScalar("SELECT ID FROM ScheduledJobs WHERE JobName = '" & denumireSql & "'", cnn), 0)
        ' Under Option Compare Text this match ignores case, so "true" also sets the flag.
        If jobul_arhivare_activ = "True" Then jobulEsteActiv = True
        ' With activeaza set, the mere existence of the job counts as active, whatever isEnabled
        ' holds.
        If activeaza AndAlso JOB_ID > 0 Then jobulEsteActiv = True
        Return JOB_ID
    End Function

    Private Function getZileActive(ByVal jobid As Long) As String
        ' The day list is read through the job's JobScheduleId; it holds the comma-separated day
        ' numbers written by adaugaSiActiveazaJob.
        Dim sql As String = "SELECT AbsoluteSubFrequency FROM JobSchedules WHERE ID = (SELECT JobScheduleId FROM ScheduledJobs WHERE ID =" & jobid & ")"
        Return utilDB.executeScalar(sql, cnn).ToString
    End Function

    Private Function existaZi(ByVal zile As String, ByVal ziua As Integer) As Integer
        ' A plain substring test is enough because each day is a single digit 1 to 7; for "1,3,5",
        ' day 3 gives 1 and day 2 gives 0.
        If zile.Contains(ziua.ToString) Then
            Return 1
        Else
            Return 0
        End If
    End Function
    Private Shared Function textSql(ByVal valoare As String) As String
        Return valoare.Replace("'", "''")
    End Function

    Private Sub adaugaSiActiveazaJob(ByVal zileSapt As String, ByVal denumireBaza As String, ByVal caleGarnetoDate As String, ByVal ora As DateTime)
        Dim denumireText As String = textSql(denumireBaza)
        ' Quotes are doubled twice because the name sits inside the @backupSQL literal, which is
        ' itself a literal in the batch: O'Brien becomes O''''Brien here but O''Brien in
        ' denumireText.
        Dim denumireImbricata As String = textSql(textSql(denumireBaza))
        Dim caleImbricata As String = textSql(textSql(caleGarnetoDate))
        ' The name is used as a bracketed identifier in BACKUP DATABASE, so a closing bracket is
        ' doubled (a]b becomes a]]b) before the quotes are doubled once for the single enclosing
        ' literal.
        Dim denumireIdentificator As String = textSql(denumireBaza.Replace("]", "]]"))
        Dim caleArhivare As String = textSql(textSql(Application.StartupPath & "\administrareDB\vBakSuplimentar.exe"))
        Dim db_timp As Date = ora
        ' The start time becomes seconds from midnight; 08:30 gives 8*3600 + 30*60 = 30600.
        ' Seconds of the picker are dropped.
        Dim db_secunde_minut As Integer = db_timp.Minute * 60
        Dim db_secunde_ore As Integer = db_timp.Hour * 3600
        Dim Total_secunde_ora As Integer = db_secunde_ore + db_secunde_minut
        ' One batch creates the weekly schedule (FrequencyType 2, every week, on the days in
        ' zileSapt), the job named after the database, and its first step. That step writes the
        ' backup to a file named after the database plus its start time in style 120, with spaces
        ' and colons turned into underscores, for example name2024-01-31_08_30_00.bak.
        Dim codSqlAdaugaJob As String = "USE TestScheduledJobs;
DECLARE @JobScheduleId INT, 
@ScheduledJobId INT, 
	@validFrom DATETIME, 
	@ScheduledJobStepId INT, 
	@secondsOffset INT, 
	@NextRunOn DATETIME
SELECT    @validFrom = GETDATE(), -- the job is valid from current UTC time
        -- run the job 2 minutes after the validFrom time. 
       -- we need the offset in seconds from midnight of that day for all jobs
     @secondsOffset = " & Total_secunde_ora & ", -- 28800 set the job time time to 8 in the morning of the selected day
    @NextRunOn = DATEADD(n, 1, @validFrom) --  set next run for once only job to 1 minute from now
-- JOB SAPTAMANAL COMPLEX
-- ruleaza jobul saptamanal 
EXEC usp_AddJobSchedule @JobScheduleId OUT,
                        @RunAtInSecondsFromMidnight = @secondsOffset,
                        @FrequencyType = 2, -- Tip de frecventa saptamanala
                        @Frequency = 1, 
-- Ruleaza fiecare n saptamani, daca e 1 inseamna in fiecare saptamana 2 la fiecare 2 saptamani
                        @AbsoluteSubFrequency = '" & zileSapt & "'  
-- Ruleaza Luni(1) Marti(2), Miercuri(3),Joi(4), Vineri(5), Sambata(6), Sunday(7)   
-- Adauga un job nou
EXEC usp_AddScheduledJob @ScheduledJobId OUT, @JobScheduleId, '" & denumireText & "', @validFrom
-- adauga 2 pasi pentru job 1 executa backup 2 executa arhivarea
DECLARE @backupSQL NVARCHAR(MAX)
SELECT  @backupSQL = N'DECLARE @backupTime DATETIME, @backupFile NVARCHAR(512); 
SELECT @backupTime = GETDATE(), 
@backupFile = ''" & caleImbricata & "\SQLServer\" & denumireImbricata & "\" & denumireImbricata & "'' + 
   replace(replace(CONVERT(NVARCHAR(25), @backupTime, 120), '' '', ''_''), '':'', ''_'') + 
       N''.bak''; 
BACKUP DATABASE [" & denumireIdentificator & "] TO DISK = @backupFile;'
EXEC usp_AddScheduledJobStep @ScheduledJobStepId OUT, @ScheduledJobId, @backupSQL, 'Pas 1 backup " & denumireText & "';"

        Dim cnt As Integer = 0
        cnt = utilDB.executeNonQuery(codSqlAdaugaJob, cnn)

        codSqlAdaugaJob = "EXEC sp_configure 'show advanced options', 1;
reconfigure"
        ' The archiving step calls xp_cmdshell, so it is switched on before that step is added. It
        ' stays on, as each run of the step needs it; the advanced options, shown only to set it,
        ' are hidden again.
        cnt = utilDB.executeNonQuery(codSqlAdaugaJob, cnn)

        codSqlAdaugaJob = "EXEC sp_configure 'xp_cmdshell', 1;
reconfigure"
        cnt = utilDB.executeNonQuery(codSqlAdaugaJob, cnn)

        codSqlAdaugaJob = "EXEC sp_configure 'show advanced options', 0;
reconfigure"
        cnt = utilDB.executeNonQuery(codSqlAdaugaJob, cnn)
        ' The new job's ID is read back by name, since the first batch returns nothing to the
        ' client; this call also resets jobulEsteActiv.
        Dim arhivarejobId As Long = verificaJobExistent(denumireBaza, False)

        ' The second step runs the archiving program through xp_cmdshell. The path is wrapped in
        ' double quotes so spaces in the startup path survive the shell, and its apostrophes are
        ' doubled twice for the two literal levels. The job is then started.
        codSqlAdaugaJob = "DECLARE @ScheduledJobId INT,
        @ScheduledJobStepId INT 
SELECT @ScheduledJobId=" & arhivarejobId & "
EXEC usp_AddScheduledJobStep @ScheduledJobStepId OUT, @ScheduledJobId, 'EXEC master..xp_cmdshell ''""" & caleArhivare & """''', 'Arhivare bakup si stergere fisiere mari';
-- start job
EXEC usp_StartScheduledJob @ScheduledJobId;"

        cnt = utilDB.executeNonQuery(codSqlAdaugaJob, cnn)

    End Sub

    ''' <summary>
    ''' Stops the job, removes it, then removes its schedule, whose ID is read before the job goes.
    ''' Each step is in its own Try; a failure to stop does not stop the next step, but a failure
    ''' to remove the job is passed on.
    ''' </summary>
    Private Sub DezactiveazaJob(ByVal JOBID As Long)
        Dim sqlDezactiveaza As String
        Dim JOBSCHEDULEID As Long
        Using cnnSchedule As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString("TestScheduledJobs")), cmmSchedule As New SqlClient.SqlCommand("SELECT JobScheduleId FROM ScheduledJobs WHERE ID = @ScheduledJobId", cnnSchedule)
            cmmSchedule.Parameters.AddWithValue("@ScheduledJobId", JOBID)
            cnnSchedule.Open()
            JOBSCHEDULEID = Optim.getLongValue(cmmSchedule.ExecuteScalar(), 0)
        End Using
        Try
            sqlDezactiveaza = "DECLARE @RC int                                                
DECLARE @ScheduledJobId int                                    
-- TODO: Set parameter values here.                            
SELECT @ScheduledJobId=" & JOBID & "                                  
EXECUTE @RC = [TestScheduledJobs].[dbo].[usp_StopScheduledJob] 
  @ScheduledJobId;"
            utilDB.executeNonQuery(sqlDezactiveaza, cnn)
        Catch ex As Exception

        End Try
        Try
            sqlDezactiveaza = "DECLARE @RC int 
DECLARE @ScheduledJobId int 
SELECT @ScheduledJobId=" & JOBID & "
EXECUTE @RC = [TestScheduledJobs].[dbo].[usp_RemoveScheduledJob] 
@ScheduledJobId ;"
            utilDB.executeNonQuery(sqlDezactiveaza, cnn)
        Catch ex As Exception
            ' Rethrown so salveaza's handler reports it and stops processing the remaining rows;
            ' the schedule removal below is then skipped.
            Throw
        End Try
        Try
            sqlDezactiveaza = "DECLARE @RC int, @JobScheduleId INT
SELECT @JobScheduleId=" & JOBSCHEDULEID & "
EXECUTE @RC = [TestScheduledJobs].[dbo].[usp_RemoveJobSchedule] 
@JobScheduleId;"
            utilDB.executeNonQuery(sqlDezactiveaza, cnn)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub tsbSalvareConfigurare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Builds the day list in the format the schedule stores: with Marti and Joi checked the string
    ''' is first ",2,4", then the leading comma is cut to give "2,4". With no day checked, the
    ''' result is empty.
    ''' </summary>
    Private Function PreluareZileSaptamana(ByVal rand As DataRow) As String
        Dim _zileSapt As String = ""
        If Optim.getIntegerValue(rand("Luni")) = 1 Then
            _zileSapt &= "1"
        End If
        If Optim.getIntegerValue(rand("Marti")) = 1 Then
            _zileSapt &= ",2"
        End If
        If Optim.getIntegerValue(rand("Miercuri")) = 1 Then
            _zileSapt &= ",3"
        End If
        If Optim.getIntegerValue(rand("Joi")) = 1 Then
            _zileSapt &= ",4"
        End If
        If Optim.getIntegerValue(rand("Vineri")) = 1 Then
            _zileSapt &= ",5"
        End If
        If Optim.getIntegerValue(rand("Sambata")) = 1 Then
            _zileSapt &= ",6"
        End If
        If Optim.getIntegerValue(rand("Duminica")) = 1 Then
            _zileSapt &= ",7"
        End If
        If _zileSapt.StartsWith(",") Then _zileSapt = _zileSapt.Remove(0, 1)
        Return _zileSapt
    End Function

    Private Sub _dtBazeActiv_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles dtBazeActiv.ColumnChanged

    End Sub

    ''' <summary>
    ''' Counts the checked days in the row, leaving out the clicked column; when that column is
    ''' Activ, all seven days are counted. Example: Luni=1 and Joi=1, clicking Marti gives 2.
    ''' </summary>
    Private Function verificaZileSelectate(ByVal rand As DataRow, ByVal coloana As String) As Integer
        Dim zileSelectate As Integer = 0
        For Each col As DataColumn In dtBazeActiv.Columns
            If col.ColumnName = "Denumire" Then Continue For
            If col.ColumnName = "Activ" Then Continue For
            If col.ColumnName = coloana Then Continue For
            zileSelectate = Optim.getIntegerValue(zileSelectate + Optim.getIntegerValue(rand(col.ColumnName)))
        Next
        Return zileSelectate
    End Function

    Private Sub dgvBaze_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBaze.CellContentClick
        ' The row is taken from the grid's current row, which the click makes current, and not
        ' from e.RowIndex.
        Dim rd As DataRow = CType(CType(dgvBaze.CurrentRow.DataBoundItem, DataRowView).Row, DataRow)
        Dim rnd As DataRow = rd
        Dim coloana As String = dgvBaze.Columns(e.ColumnIndex).DataPropertyName
        ' Option Compare Text makes these column-name checks ignore case.
        If coloana = "Denumire" Then Return
        ' Activ can be switched on only if at least one day is checked; switching it off is always
        ' allowed.
        If coloana = "Activ" Then
            If Optim.getIntegerValue(rd(coloana)) = 0 Then
                If verificaZileSelectate(rnd, coloana) = 0 Then
                    MessageBox.Show("Atentie nu aveti activata salvarea in nici o zi a saptamanii")
                Else
                    rd(coloana) = 1
                End If
            Else
                rd(coloana) = 0
            End If
        Else
            ' The warning appears before the toggle, so it shows whether the click checks or
            ' clears the day.
            If verificaZileSelectate(rnd, coloana) >= 2 Then
                MessageBox.Show("Atentie ati selectat mai mult de 2 zile de bakuop ep saptamana aceasta presupune solicitarea a mai mult spatiu pe HardDisk")
            End If
            If Optim.getIntegerValue(rd(coloana)) = 0 Then
                rd(coloana) = 1
            Else
                rd(coloana) = 0
            End If
        End If
        ' Commits the edit to the in-memory table only; nothing reaches the server until salveaza.
        dtBazeActiv.AcceptChanges()
    End Sub

    Private Sub salveaza()
        dtBazeActiv.AcceptChanges()

        Dim caleGarnetoDate As String = clsFormatareCombo.getFolderParinteBazeDeDate(clsDrepturiAplicatie.drepturiAplicatie.Demo) & "GarneTo-Date\"
        Dim orabakup As DateTime
        Try
            orabakup = pickOra.Value
            ' A Select with no filter returns every row, so each listed database is handled on
            ' each save.
            For Each bazeSalvate As DataRow In dtBazeActiv.Select
                If Optim.getIntegerValue(bazeSalvate("Activ"), 0) = 1 Then
                    Dim bazeSalvateid As Long = verificaJobExistent(bazeSalvate("Denumire").ToString, True)
                    Dim activ As Boolean = jobulEsteActiv
                    ' An existing job is removed and rebuilt rather than edited, so changed days
                    ' or time always take effect.
                    If bazeSalvateid <> 0 Then
                        DezactiveazaJob(bazeSalvateid)
                        adaugaSiActiveazaJob(PreluareZileSaptamana(bazeSalvate), bazeSalvate("Denumire").ToString, caleGarnetoDate, orabakup)
                    Else
                        adaugaSiActiveazaJob(PreluareZileSaptamana(bazeSalvate), bazeSalvate("Denumire").ToString, caleGarnetoDate, orabakup)
                    End If
                Else
                    Dim bazeid As Long = verificaJobExistent(bazeSalvate("Denumire").ToString, False)
                    Dim activ As Boolean = jobulEsteActiv
                    ' For inactive rows a job is removed only if it exists and its isEnabled value
                    ' read "True".
                    If bazeid <> 0 AndAlso bazeid > 0 Then
                        If activ Then
                            DezactiveazaJob(bazeid)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any failure ends the loop here; rows handled before it keep their changes on the
            ' server.
            MessageBox.Show("Eroare de bakup contactati serviciul tehnic garneto:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        salveaza()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        salveaza()
        ' The form closes even after a save error, since salveaza handles the error itself.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Grid edits live only in dtBazeActiv, so closing without saving leaves the server jobs
        ' unchanged.
        Me.Close()
    End Sub
End Class
