Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD

''' <summary>
''' FrmSelectDB's windows and the partner wizard on the stand-in: the automatic backup settings,
''' a partner's modification and the SQL logins list.
''' </summary>
Public Class FerestreBazaDateTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    Private Shared Function randul(ByVal frm As frmConfigurareBackupAutomat, ByVal denumire As String) As DataRow
        Dim dt As DataTable = CType(GetType(frmConfigurareBackupAutomat).GetProperty("dtBazeActiv", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm, Nothing), DataTable)
        Return dt.Select("Denumire = '" & denumire & "'")(0)
    End Function

    ''' <summary>
    ''' frmConfigurareBackupAutomat, as FrmSelectDB opens it with its database list: it makes the
    ''' TestScheduledJobs database from TabelSchedule.txt, saves a weekly backup job and shows it
    ''' when opened again.
    ''' </summary>
    <Fact>
    Public Sub JobulDeSalvare_SeSalveazaSiSeRegasesteLaRedeschidere()
        Dim baze As New dsFileManagementNew.BazeDateDataTable
        Dim rand As dsFileManagementNew.BazeDateRow = baze.NewBazeDateRow()
        rand.Denumire = _db.NumeBazaDate
        rand.Pozitie = rand.codDB
        baze.AddBazeDateRow(rand)

        Dim activ As DataRow = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                ' Tuesday and Friday at 22:30, saved twice: the second Apply replaces the job.
                Dim frm As New frmConfigurareBackupAutomat(baze)
                frm.Show()
                Dim r As DataRow = randul(frm, _db.NumeBazaDate)
                r("Marti") = 1
                r("Vineri") = 1
                r("Activ") = 1
                CType(frm.Controls.Find("pickOra", True)(0), DateTimePicker).Value = Today.AddHours(22).AddMinutes(30)
                CType(frm.Controls.Find("btnApply", True)(0), Button).PerformClick()
                CType(frm.Controls.Find("btnOk", True)(0), Button).PerformClick()
                Dim frm2 As New frmConfigurareBackupAutomat(baze)
                activ = randul(frm2, _db.NumeBazaDate)
                frm2.Close()
            End Sub)
        Assert.True(mesaje.Count = 0, String.Join(" | ", mesaje))
        Assert.Equal(New Object() {_db.NumeBazaDate, 1, 0, 1, 0, 0, 1, 0, 0}, activ.ItemArray)

        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString("TestScheduledJobs"))
        Dim sql As String = "SELECT COUNT(*) FROM ScheduledJobs WHERE JobName = '" & _db.NumeBazaDate & "'"
        Assert.Equal(1, CInt(GarneTo.Utilitare.utilDB.executeScalar(sql, cnn)))
        ' started: its next run is the next Tuesday or Friday at 22:30
        sql = "SELECT NextRunOn FROM ScheduledJobs WHERE IsEnabled = 1 AND JobName = '" & _db.NumeBazaDate & "'"
        Dim urmatoarea As Date = CDate(GarneTo.Utilitare.utilDB.executeScalar(sql, cnn))
        Assert.Contains(urmatoarea.DayOfWeek, {DayOfWeek.Tuesday, DayOfWeek.Friday})
        Assert.Equal(New TimeSpan(22, 30, 0), urmatoarea.TimeOfDay)
        Assert.True(urmatoarea > Now AndAlso urmatoarea <= Now.AddDays(4))
        sql = "SELECT COUNT(*) FROM ScheduledJobSteps p INNER JOIN ScheduledJobs j ON j.ID = p.ScheduledJobId WHERE j.JobName = '" & _db.NumeBazaDate & "'"
        Assert.Equal(2, CInt(GarneTo.Utilitare.utilDB.executeScalar(sql, cnn)))
    End Sub

    ''' <summary>
    ''' A supplier shown by the partner wizard (as the offer window opens it) and edited: OK saves
    ''' it through ModificaPartener.
    ''' </summary>
    <Fact>
    Public Sub PartenerulModificat_SeSalveazaPrinModificaPartener()
        _db.Executa("INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate) VALUES (9101, 'Furnizor Vechi', 'F', 'Iasi')")
        Dim rezultat As DialogResult
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Dim wiz As New WizAdaugModifPartener("detalii", "F", 9101)
                wiz.Show()
                ' an edit on the shown window turns the details into a modification
                wiz.Denumire = "Furnizor Nou"
                CType(wiz.Controls.Find("btnOK", True)(0), Button).PerformClick()
                rezultat = wiz.DialogResult
            End Sub)
        Assert.True(mesaje.Count = 0, String.Join(" | ", mesaje))
        Assert.Equal(DialogResult.OK, rezultat)
        Assert.Equal("Furnizor Nou", _db.Valoare("SELECT Denumire FROM Parteneri WHERE codPartener = 9101"))
    End Sub

    ''' <summary>The SQL logins window (FrmSelectDB's Utilizatori SQL) shows each login in its grid.</summary>
    <Fact>
    Public Sub UtilizatoriiSQL_SeVadInGrila()
        Dim login As String = "u" & Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim server As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.serverConnectionString("", 60))
        GarneTo.Utilitare.utilDB.executeNonQuery("CREATE LOGIN [" & login & "] WITH PASSWORD='p'", server)
        Dim nume As New List(Of String)
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Dim frm As New frmCreareLoginSQL
                Dim grila As DataGridView = CType(frm.Controls.Find("dgvUseriSQL", True)(0), DataGridView)
                frm.Show()
                Dim limita As Date = Now.AddSeconds(30)
                Do While grila.Rows.Count = 0 AndAlso Now < limita
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
                For Each r As DataGridViewRow In grila.Rows
                    nume.Add(CStr(r.Cells("dgvcolNume").FormattedValue))
                Next
                frm.Close()
            End Sub)
        GarneTo.Utilitare.utilDB.executeNonQuery("DROP LOGIN [" & login & "]", server)
        Assert.True(mesaje.Count = 0, String.Join(" | ", mesaje))
        Assert.Contains(login, nume)
    End Sub

    ''' <summary>
    ''' A login added in the SQL logins window and its password edited before OK: OK creates it.
    ''' </summary>
    <Fact>
    Public Sub UtilizatorulSQLAdaugatSiCuParolaEditata_SeCreeazaLaOK()
        Dim login As String = "u" & Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim server As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.serverConnectionString("", 60))
        ' the add dialog gets the name and a password, the edit dialog (name read-only) another
        Dim scrie As Action(Of Form) =
            Sub(f)
                Dim user As TextBox = CType(f.Controls.Find("tbUser", True)(0), TextBox)
                Dim parola As String = If(user.ReadOnly, "p2", "p1")
                If Not user.ReadOnly Then user.Text = login
                CType(f.Controls.Find("tbParola", True)(0), TextBox).Text = parola
                CType(f.Controls.Find("tbConfirmare", True)(0), TextBox).Text = parola
                CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
            End Sub
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.cuDialoguri(
            Sub()
                Dim frm As New frmCreareLoginSQL
                Dim grila As DataGridView = CType(frm.Controls.Find("dgvUseriSQL", True)(0), DataGridView)
                frm.Show()
                Dim limita As Date = Now.AddSeconds(30)
                Do While grila.DataSource Is Nothing AndAlso Now < limita
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
                Dim meniu As ContextMenuStrip = CType(FereastraPrincipalaTests.membru(frm, "cmsUseriSQL"), ContextMenuStrip)
                meniu.Show(grila, New Drawing.Point(5, 5))
                CType(FereastraPrincipalaTests.membru(frm, "AdaugareUtilizatorToolStripMenuItem"), ToolStripMenuItem).PerformClick()
                meniu.Close()
                grila.CurrentCell = grila.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("NumeUtilizator")) = login).Cells(0)
                meniu.Show(grila, New Drawing.Point(5, 5))
                CType(FereastraPrincipalaTests.membru(frm, "EditareParolaToolStripMenuItem"), ToolStripMenuItem).PerformClick()
                meniu.Close()
                CType(frm.Controls.Find("btnOK", True)(0), Button).PerformClick()
                frm.Close()
            End Sub, New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmEditareUser), scrie}})
        Dim exista As Integer = CInt(GarneTo.Utilitare.utilDB.executeScalar("SELECT COUNT(*) FROM sys.server_principals WHERE name = '" & login & "'", server))
        If exista > 0 Then GarneTo.Utilitare.utilDB.executeNonQuery("DROP LOGIN [" & login & "]", server)
        Assert.True(mesaje.Count = 0, String.Join(" | ", mesaje))
        Assert.Equal(1, exista)
    End Sub

    ''' <summary>
    ''' A backup job whose schedule's code differs from its own, as when a schedule was left
    ''' without its job: the job shows its own days, and making it inactive removes its own
    ''' schedule and leaves the other.
    ''' </summary>
    <Fact>
    Public Sub JobulDeSalvare_CuProgramareaDeAltCod_SeArataSiSeStergeCuProgramareaLui()
        Dim baze As New dsFileManagementNew.BazeDateDataTable
        Dim rand As dsFileManagementNew.BazeDateRow = baze.NewBazeDateRow()
        rand.Denumire = _db.NumeBazaDate
        rand.Pozitie = rand.codDB
        baze.AddBazeDateRow(rand)
        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString("TestScheduledJobs"))

        Dim aratat As Object() = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                ' the first window makes TestScheduledJobs; then a schedule with no job: Sunday at 00:00:01
                Dim frm0 As New frmConfigurareBackupAutomat(baze)
                frm0.Close()
                GarneTo.Utilitare.utilDB.executeNonQuery("INSERT INTO JobSchedules (FrequencyType, Frequency, AbsoluteSubFrequency, RunAtInSecondsFromMidnight) VALUES (2, 1, '7', 1)", cnn)
                ' Monday at 21:15
                Dim frm As New frmConfigurareBackupAutomat(baze)
                frm.Show()
                Dim r As DataRow = randul(frm, _db.NumeBazaDate)
                For Each zi As String In {"Luni", "Marti", "Miercuri", "Joi", "Vineri", "Sambata", "Duminica"}
                    r(zi) = If(zi = "Luni", 1, 0)
                Next
                r("Activ") = 1
                CType(frm.Controls.Find("pickOra", True)(0), DateTimePicker).Value = Today.AddHours(21).AddMinutes(15)
                CType(frm.Controls.Find("btnOk", True)(0), Button).PerformClick()
                ' opened again: it shows the job, then the job is made inactive
                Dim frm2 As New frmConfigurareBackupAutomat(baze)
                frm2.Show()
                aratat = randul(frm2, _db.NumeBazaDate).ItemArray
                randul(frm2, _db.NumeBazaDate)("Activ") = 0
                CType(frm2.Controls.Find("btnOk", True)(0), Button).PerformClick()
            End Sub)
        Dim ramase As String = "SELECT COUNT(*) FROM JobSchedules WHERE AbsoluteSubFrequency = '{0}' AND RunAtInSecondsFromMidnight = {1}"
        Dim aAltuia As Integer = CInt(GarneTo.Utilitare.utilDB.executeScalar(String.Format(ramase, "7", 1), cnn))
        Dim aJobului As Integer = CInt(GarneTo.Utilitare.utilDB.executeScalar(String.Format(ramase, "1", 21 * 3600 + 15 * 60), cnn))
        GarneTo.Utilitare.utilDB.executeNonQuery("DELETE FROM JobSchedules WHERE AbsoluteSubFrequency = '7' AND RunAtInSecondsFromMidnight = 1", cnn)
        Assert.True(mesaje.Count = 0, String.Join(" | ", mesaje))
        Assert.Equal(New Object() {_db.NumeBazaDate, 1, 1, 0, 0, 0, 0, 0, 0}, aratat)
        Assert.Equal(1, aAltuia)
        Assert.Equal(0, aJobului)
    End Sub

End Class
