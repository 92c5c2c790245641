' Tests the error-report form end to end against a live MySQL-protocol database. Each test opens
' the form through Formular, presses a button, and lets FerestreModale record and close the
' message boxes. It then checks the inserted row, the log file or the report viewer. The
' constructor points the form's shared Versiune, LogFileLocation and IniFileLocation at a fresh
' temporary folder and writes one log entry, so every test starts with a known log and INI.
' Conexiune is also shared, so each test sets it before opening the form, and Dispose deletes the
' folder.
Imports System.Data
Imports System.IO
Imports System.IO.Compression
Imports CrystalDecisions.Shared
Imports GarneTo.ErrorReporting
Imports Garneto.ReportTools
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient

''' <summary>
''' The error form's upload and printing. The upload goes to the local MariaDB that the test run
''' starts (database garneto_erori, table Erori from 005's Erori.sql); GARNETO_ERORI_MYSQL may name
''' another local one.
''' </summary>
Public Class FrmSendEroareTests
    Implements IDisposable

    ''' <summary>
    ''' The environment variable is used when it is set; otherwise the default connection string is
    ''' used.
    ''' </summary>
    Private Shared ReadOnly Conexiune As String = If(Environment.GetEnvironmentVariable("GARNETO_ERORI_MYSQL"), "server=127.0.0.1;port=3306;database=garneto_erori;uid=garneto;pwd=garneto")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own GUID-named folder and
    ''' never reads another test's log or INI.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "erori_" & Guid.NewGuid().ToString("N"))
    ' The form splits the log path at its last backslash; MONO_IOMAP lets such a path work here.
    Private ReadOnly _log As String = _folder & "\erori.log"
    ''' <summary>
    ''' The constructor writes this INI, and the upload test expects its exact bytes in the Ini
    ''' column.
    ''' </summary>
    Private ReadOnly _ini As String = _folder & "\DevizD.ini"

    Public Sub New()
        ' The folder must exist before the INI is written, and the form's paths are set before
        ' LogEroare.Add leaves the earlier entry that the tests later read back.
        Directory.CreateDirectory(_folder)
        ' The system information the form sends reads the processor's description, which a
        ' Windows machine keeps under HKLM\Hardware; Mono's registry gets it here.
        Using k As RegistryKey = Registry.LocalMachine.CreateSubKey("Hardware\DESCRIPTION\System\CentralProcessor\0")
            ' The InfoSistem column and the infosistem report parameter are both checked to
            ' contain this processor name.
            k.SetValue("ProcessorNameString", "Procesor de test")
            k.SetValue("Identifier", "x86 Family 6")
            k.SetValue("~MHz", 2000)
        End Using
        ' These are shared fields, so every form opened later in the test reads them; the row and
        ' the report both check this version.
        frmSendEroare.Versiune = "4.85 test"
        frmSendEroare.LogFileLocation = _log
        frmSendEroare.IniFileLocation = _ini
        File.WriteAllText(_ini, "[Optiuni]" & vbCrLf & "Server=local" & vbCrLf)
        LogEroare.Add("operatie anterioara", "eroare anterioara", True, False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>
    ''' Uses the same text for both error arguments. Fills the description, company and person
    ''' fields that the upload and the report read, then pumps the message queue so the shown form
    ''' settles before a button is pressed.
    ''' </summary>
    Private Shared Function Formular(ByVal eroare As String) As frmSendEroare
        Dim frm As New frmSendEroare(eroare, eroare, "ExecuteNonQuery")
        frm.Show()
        FerestreModale.Control(frm, "txtDescriere").Text = "Salvarea devizului"
        FerestreModale.Control(frm, "txtFirma").Text = "Firma SRL"
        FerestreModale.Control(frm, "txtPers").Text = "Ion Pop"
        Application.DoEvents()
        Return frm
    End Function

    <Fact>
    Public Sub Trimite_InsereazaEroareaInBazaDeDate()
        ' The GUID makes the error text unique, so the SELECT by Eroare finds only this run's row
        ' even if the table already holds older ones.
        Dim eroare As String = "Eroare " & Guid.NewGuid().ToString("N")
        frmSendEroare.Conexiune = Conexiune
        ' The log is read before the click because a successful send deletes it, and its content
        ' must still be compared with the zipped copy.
        Dim continutLog As String = File.ReadAllText(_log)
        Dim frm As frmSendEroare = Formular(eroare)
        ' The helper must exist before PerformClick, because the click blocks in a modal message
        ' box that only the helper's timer ticks close.
        Using modale As New FerestreModale()
            CType(FerestreModale.Control(frm, "btnTrimite"), Button).PerformClick()
            Assert.Equal(1, modale.Mesaje.Count)
            Assert.EndsWith("Eroarea a fost trimisa!", modale.Mesaje(0))
        End Using
        ' A successful send disposes the form and removes the log; the two failure tests check the
        ' opposite.
        Assert.True(frm.IsDisposed)
        Assert.False(File.Exists(_log))

        Using cn As New MySqlConnection(Conexiune)
            cn.Open()
            Dim cmd As New MySqlCommand("SELECT CheieHard, Descriere, Versiune, Log, Ini, InfoContact, InfoSistem, Preluata FROM Erori WHERE Eroare = ?Eroare", cn)
            cmd.Parameters.AddWithValue("?Eroare", eroare)
            Using r As MySqlDataReader = cmd.ExecuteReader()
                Assert.True(r.Read())
                Assert.Equal("test", r.GetString(0))
                Assert.Equal("Salvarea devizului", r.GetString(1))
                Assert.Equal("4.85 test", r.GetString(2))
                ' The log goes up zipped, alone in its archive.
                Using arhiva As New ZipArchive(New MemoryStream(CType(r(3), Byte())))
                    Assert.Equal("erori.log", arhiva.Entries.Single().Name)
                    Using citire As New StreamReader(arhiva.Entries(0).Open())
                        Assert.Equal(continutLog, citire.ReadToEnd())
                    End Using
                End Using
                ' The INI is stored as raw bytes, not zipped like the log.
                Assert.Equal(File.ReadAllBytes(_ini), CType(r(4), Byte()))
                ' InfoContact joins the company and the person with a comma and a space.
                Assert.Equal("Firma SRL, Ion Pop", r.GetString(5))
                Assert.Contains("Procesor de test", r.GetString(6))
                Assert.Equal(0, Convert.ToInt32(r(7)))
                ' Exactly one row matches the unique error text.
                Assert.False(r.Read())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Trimite_RezultatInGrila_TrimiteTextulRezultatului()
        ' The text is the 4-character prefix, a 32-character GUID and a CRLF. Substring(4, 32)
        ' puts only the GUID into the grid's one cell, while the whole text is what must reach the
        ' Eroare column.
        Dim rezultat As String = "-C0:" & Guid.NewGuid().ToString("N") & vbCrLf
        Dim grila As New DataTable()
        grila.Columns.Add("C0")
        grila.Rows.Add(rezultat.Substring(4, 32))
        frmSendEroare.Conexiune = Conexiune
        Dim frm As New frmSendEroare(grila, rezultat, "ExecuteReader")
        frm.Show()
        Using modale As New FerestreModale()
            CType(FerestreModale.Control(frm, "btnTrimite"), Button).PerformClick()
            ' Single asserts that exactly one message box appeared and returns its text.
            Assert.EndsWith("Eroarea a fost trimisa!", modale.Mesaje.Single())
        End Using
        Using cn As New MySqlConnection(Conexiune)
            cn.Open()
            Dim cmd As New MySqlCommand("SELECT COUNT(*) FROM Erori WHERE Eroare = ?Eroare", cn)
            cmd.Parameters.AddWithValue("?Eroare", rezultat)
            Assert.Equal(1, Convert.ToInt32(cmd.ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub Trimite_FaraConexiune_AvertizeazaSiPastreazaLogul()
        ' A port on this machine where nothing listens.
        frmSendEroare.Conexiune = "server=127.0.0.1;port=1;database=garneto_erori;uid=garneto;pwd=garneto;Connection Timeout=5"
        ' The log is captured before the click, so it can be shown unchanged after the failed
        ' send.
        Dim continut As String = File.ReadAllText(_log)
        Dim frm As frmSendEroare = Formular("Eroare fara conexiune")
        Try
            Using modale As New FerestreModale()
                CType(FerestreModale.Control(frm, "btnTrimite"), Button).PerformClick()
                Assert.Equal(1, modale.Mesaje.Count)
                Assert.StartsWith("Atentie...: Probleme privind conectarea la baza de date", modale.Mesaje(0))
            End Using
            ' When the connection fails, the form stays open and the log is left as it was.
            Assert.False(frm.IsDisposed)
            Assert.Equal(continut, File.ReadAllText(_log))
        Finally
            ' The still-open form is closed whatever an assert did, so it does not stay open into
            ' the next test.
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Trimite_InserareRefuzata_PastreazaLogul()
        ' The server answers, but the database it names has no Erori table, so the INSERT fails.
        frmSendEroare.Conexiune = New MySqlConnectionStringBuilder(Conexiune) With {.Database = "information_schema"}.ConnectionString
        Dim continut As String = File.ReadAllText(_log)
        Dim frm As frmSendEroare = Formular("Eroare la inserare")
        Try
            Using modale As New FerestreModale()
                CType(FerestreModale.Control(frm, "btnTrimite"), Button).PerformClick()
                Assert.Equal(1, modale.Mesaje.Count)
                Assert.Contains("A aparut o eroare la trimiterea datelor!", modale.Mesaje(0))
            End Using
            Assert.False(frm.IsDisposed)
            Assert.Equal(continut, File.ReadAllText(_log))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Printeaza_DeschideRaportulCuParametriiInFereastraRapoartelor()
        ' An empty connection string shows that printing needs no database connection.
        frmSendEroare.Conexiune = ""
        Dim frm As frmSendEroare = Formular("Eroare de tiparit")
        Try
            CType(FerestreModale.Control(frm, "btnPrinteaza"), Button).PerformClick()
            ' The report opens in the selected tab of the viewer's single instance, which the
            ' inner Finally closes.
            Dim viewer As frmReportViewer = frmReportViewer.GetInstance()
            Try
                Dim tab As reportViewTabPage = CType(viewer.TabControlRapoarte.SelectedTab, reportViewTabPage)
                Assert.Equal("Raporteaza eroare", tab.Text)
                Assert.Equal("Fisier prin care este descrisa o eroare", tab.ToolTipText)
                Dim raport As RaportEroare = Assert.IsType(Of RaportEroare)(tab.ReportView.ReportSource)
                ' Reads the first current value of a named report parameter as a discrete value.
                Dim valoare = Function(nume As String) CType(raport.ParameterFields.Find(nume, raport.Name).CurrentValues(0), ParameterDiscreteValue).Value
                Assert.Equal("Eroare de tiparit", valoare("eroare"))
                Assert.Equal("Salvarea devizului", valoare("descriere"))
                Assert.Equal("4.85 test", valoare("versiune"))
                Assert.Equal("Firma SRL, Ion Pop", valoare("infocontact"))
                Assert.Contains("Procesor de test", CStr(valoare("infosistem")))
            Finally
                viewer.Close()
            End Try
            ' The print also writes the error to the log.
            Dim linii As List(Of String) = File.ReadAllLines(_log).ToList()
            ' Each log entry puts the error two lines below the description, with the dashed
            ' separator between them. pozitie is above 0 because the entry's version line, and the
            ' constructor's earlier entry, come first.
            Dim pozitie As Integer = linii.IndexOf("Salvarea devizului")
            Assert.True(pozitie > 0)
            Assert.Equal("Eroare de tiparit", linii(pozitie + 2))
        Finally
            frm.Close()
        End Try
    End Sub

End Class
