' Lets a user report an error or a query result to a remote MySQL table named Erori, or print it
' as a Crystal report. The shared settings (connection string, log and ini paths, version, key)
' are meant to be set before a form is built, since the constructor copies the version into its
' text box. The send button and the shared SendLog follow the same path: open a connection, zip
' the log file, read the ini file, insert one row, and delete the log only after the insert
' succeeds. The two print routines fill report parameters and pass the report to the shared
' frmReportViewer instance.
Option Explicit On
Imports MySql.Data.MySqlClient
Imports Garneto.ReportTools
Imports System.IO
Imports System.ComponentModel
Imports Microsoft.VisualBasic.CompilerServices
Imports ICSharpCode.SharpZipLib.Zip
Imports CrystalDecisions.Shared

Public Class frmSendEroare
    Private cnnMySQL As MySqlConnection

    Private myCommand As New MySqlCommand
    ''' <summary>
    ''' Shared by every instance and by the shared send and print routines, so one assignment
    ''' affects them all.
    ''' </summary>
    Private Shared _logFile As String
    Private Shared _iniFile As String

    ''' <summary>
    ''' The error as text, kept apart from txtEroare; the print button reports this value, not the
    ''' text box.
    ''' </summary>
    Private eroare_txt As String

    ''' <summary>
    ''' An empty value means no connection: conectareDbNet returns False without trying, and SendLog
    ''' treats it as offline.
    ''' </summary>
    Private Shared _conexiune As String = ""
    Private Shared _versiune As String = ""
    ''' <summary>
    ''' Sent as the CheieHard column. It keeps this default unless CheieHard is assigned first.
    ''' </summary>
    Private Shared _cheie As String = "test"

    ''' <summary>
    ''' Only the exact, case-sensitive values "ExecuteScalar" and "ExecuteNonQuery" choose the text
    ''' box; any other value treats eroare as a grid data source. A Nothing tipInterogare throws at
    ''' Equals.
    ''' </summary>
    Public Sub New(ByVal eroare As Object, ByVal eroare_txt As String, ByVal tipInterogare As String)
        InitializeComponent()
        Me.eroare_txt = eroare_txt
        If tipInterogare.Equals("ExecuteScalar") OrElse tipInterogare.Equals("ExecuteNonQuery") Then
            Me.txtEroare.Visible = True
            Me.dgvInfo.Visible = False
            Me.txtEroare.Text = CStr(eroare)
        Else
            Me.txtEroare.Visible = False
            Me.dgvInfo.Visible = True
            Me.dgvInfo.DataSource = eroare
            ' The hidden text box carries the grid's text, so sending and logging transmit it.
            Me.txtEroare.Text = eroare_txt
        End If
        ' Copied once here, so setting Versiune later does not change a form that is already open.
        Me.txtVersiune.Text = _versiune
        Me.txtDescriere.Text = "(Aici va rugam sa treceti circumstantele in care a aparut eroarea - operatia pe care o executati)"
        ' Selecting the placeholder means the user's first keystroke replaces it.
        Me.txtDescriere.SelectAll()
    End Sub

    ''' <summary>
    ''' Write-only; its only effect is the value sent in the CheieHard column.
    ''' </summary>
    Public Shared WriteOnly Property CheieHard() As String
        Set(ByVal value As String)
            _cheie = value
        End Set
    End Property

    Public Shared Property Conexiune() As String
        Get
            Return _conexiune
        End Get
        Set(ByVal Value As String)
            _conexiune = Value
        End Set
    End Property

    Public Shared Property LogFileLocation() As String
        Get
            Return _logFile
        End Get
        Set(ByVal Value As String)
            _logFile = Value
            ' Also passes the path to LogEroare, so the local logger writes to the same file this
            ' form zips and sends.
            LogEroare.Cale = Value
        End Set
    End Property

    Public Shared Property IniFileLocation() As String
        Get
            Return _iniFile
        End Get
        Set(ByVal Value As String)
            _iniFile = Value
        End Set
    End Property

    Public WriteOnly Property TipFereastra() As String
        Set(ByVal value As String)
            ' Compared in lower case, so "Eroare" and "EROARE" both match. Other values leave the
            ' labels at their designer text, and Nothing throws at ToLower.
            Select Case value.ToLower()
                Case "eroare"
                    lblTitlu.Text = "In cadrul aplicatiei a aparut o eroare - folositi acest formular pentru a ne instiinta"
                    lblMesaj.Text = "Textul erorii"
                    lblDescriere.Text = "Descrierea erorii"
                Case "eveniment"
                    lblTitlu.Text = "Transmiteti rezultatul de mai jos serviciului tehnic GarneTo"
                    lblMesaj.Text = "Rezultatul interogarii"
                    lblDescriere.Text = "Descriere"
            End Select
        End Set
    End Property

    Public Shared WriteOnly Property Versiune() As String
        Set(ByVal value As String)
            _versiune = value
            ' Also passed to LogEroare, keeping the version in logged entries the same as the one
            ' sent.
            LogEroare.Versiune = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a three- to five-line text block: OS, first CPU (registry key "0"), physical and
    ''' virtual memory as raw byte counts, and UI culture with its full date pattern.
    ''' </summary>
    Private Shared Function GetSystemInfos() As String
        Dim sysInfo As String = ""
        sysInfo &= "Sistem de operare: " & My.Computer.Info.OSFullName & "  "
        ' Only on Windows XP is the CSDVersion registry value added after the OS name.
        If My.Computer.Info.OSFullName.IndexOf("Windows XP") >= 0 Then
            sysInfo += My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE").OpenSubKey("Microsoft").OpenSubKey("Windows NT").OpenSubKey("CurrentVersion").GetValue("CSDVersion") + "   "
        End If
        sysInfo &= My.Computer.Info.OSPlatform & "  "
        sysInfo &= My.Computer.Info.OSVersion & vbCrLf
        sysInfo &= "Procesor: " & CStr(My.Computer.Registry.LocalMachine.OpenSubKey("Hardware").OpenSubKey("DESCRIPTION").OpenSubKey("System").OpenSubKey("CentralProcessor").OpenSubKey("0").GetValue("ProcessorNameString")) & "    "
        sysInfo &= CStr(My.Computer.Registry.LocalMachine.OpenSubKey("Hardware").OpenSubKey("DESCRIPTION").OpenSubKey("System").OpenSubKey("CentralProcessor").OpenSubKey("0").GetValue("Identifier")) & "    "
        sysInfo &= CStr(My.Computer.Registry.LocalMachine.OpenSubKey("Hardware").OpenSubKey("DESCRIPTION").OpenSubKey("System").OpenSubKey("CentralProcessor").OpenSubKey("0").GetValue("~MHz")) & "MHz" & vbCrLf
        sysInfo &= "Memorie fizica:   " & My.Computer.Info.TotalPhysicalMemory.ToString & "  din care libera: "
        sysInfo &= My.Computer.Info.AvailablePhysicalMemory.ToString & vbCrLf
        sysInfo &= "Memorie virtuala:   " & My.Computer.Info.TotalVirtualMemory.ToString & "  din care libera: "
        sysInfo &= My.Computer.Info.AvailableVirtualMemory.ToString & vbCrLf
        sysInfo &= "Setari regionale: " & My.Computer.Info.InstalledUICulture.DisplayName & " avand formatul pt data: "
        sysInfo &= My.Computer.Info.InstalledUICulture.DateTimeFormat.FullDateTimePattern
        Return sysInfo
    End Function

    ''' <summary>
    ''' Uses the designer's connection and command. The caller must close the connection;
    ''' btnTrimite_Click does this in its Finally block.
    ''' </summary>
    Private Function conectareDbNet() As Boolean
        If _conexiune = "" Then Return (False)
        Me.MySqlConnection1.ConnectionString = _conexiune
        Me.MySqlCommand1.Connection = Me.MySqlConnection1
        Me.MySqlCommand1.CommandType = CommandType.Text
        Try
            Me.MySqlConnection1.Open()
        Catch
            Return (False)
        End Try
        Return (True)
    End Function

    Public Shared Sub PrintLogEroare()
        Dim log As String = ""
        ' With no log file it only shows a message and returns, so no report is built.
        If (File.Exists(_logFile)) Then
            log = File.ReadAllText(_logFile)
        Else
            MsgBox("Fisierul '" + _logFile + "' nu exista!")
            Exit Sub
        End If
        Dim raportLog As New RaportLog
        Dim pdvLog As New ParameterDiscreteValue
        Dim pdvVersiune As New ParameterDiscreteValue
        Dim pdvInfoSistem As New ParameterDiscreteValue

        pdvLog.Value = log
        ' Each parameter name must match one defined in RaportLog. The value is the whole log read
        ' as a single string.
        raportLog.ParameterFields.Find("log", raportLog.Name).CurrentValues.AddValue(pdvLog.Value)

        pdvVersiune.Value = _versiune
        raportLog.ParameterFields.Find("versiune", raportLog.Name).CurrentValues.AddValue(pdvVersiune.Value)

        pdvInfoSistem.Value = GetSystemInfos()
        raportLog.ParameterFields.Find("infosistem", raportLog.Name).CurrentValues.AddValue(pdvInfoSistem.Value)

        Dim frmRaport As frmReportViewer = frmReportViewer.GetInstance
        ' Hands the report to the viewer's single shared instance instead of opening a new viewer.
        frmRaport.addReport(True, raportLog, "Fisier log", -1, "Fisier prin care este descrisa o eroare")
    End Sub

    ''' <summary>
    ''' Shared, so it can send the log without a form or any user input. It creates, opens and, in
    ''' Finally, closes its own connection.
    ''' </summary>
    Public Shared Sub SendLog()
        Dim _onLine As Boolean = True
        Dim cmd As MySqlCommand
        Dim conn As MySqlConnection
        ' An empty string still builds the connection below; Open is attempted and its failure is
        ' caught like any other.
        If _conexiune = "" Then _onLine = False
        conn = New MySqlConnection(_conexiune)
        cmd = conn.CreateCommand()
        cmd.CommandType = CommandType.Text

        Try
            conn.Open()
        Catch
            _onLine = False
        End Try
        ' On any connection failure it returns before zipping or reading files, so the log stays
        ' untouched.
        If _onLine = False Then
            MessageBox.Show("Probleme privind conectarea la baza de date de pe internet. Asigurati-va ca sunteti logati la internet si apelati din nou 'Trimite fisier log'. Daca problema persista contactati producatorul.", "Atentie...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' A two-byte placeholder is sent in a blob column whenever the matching file is missing.
        Dim vIni As Byte() = New Byte() {0, 0}
        Dim Vlog As Byte() = New Byte() {0, 0}
        If (File.Exists(_logFile)) Then
            Dim fz As FastZip = New FastZip()
            ' Zips only the log file. The folder is the part of the path before the last backslash
            ' and the filter is the file name anchored at its end, e.g. "C:\App\erori.log" gives folder
            ' "C:\App" and filter "erori.log$", which leaves out the zip being written beside it. A path
            ' without a backslash makes Substring(0, -1) throw.
            fz.CreateZip(_logFile + ".zip", _logFile.Substring(0, _logFile.LastIndexOf("\")), False, _logFile.Substring(_logFile.LastIndexOf("\") + 1) & "$")
            Vlog = File.ReadAllBytes(_logFile + ".zip")
            ' The temporary zip is deleted here. The log is deleted only after the INSERT below
            ' succeeds, so it is kept when the upload fails.
            File.Delete(_logFile + ".zip")
        End If
        ' The ini file is sent as raw bytes, not zipped.
        If (File.Exists(_iniFile)) Then
            vIni = File.ReadAllBytes(_iniFile)
        End If

        Try
            ' Preluata is always inserted as the literal 0. The remaining values are bound through
            ' ?-prefixed MySQL parameters.
            cmd.CommandText = "INSERT INTO Erori (CheieHard, Eroare, Descriere, Versiune, Log, Ini, InfoContact, InfoSistem, Preluata) VALUES (?CheieHard, ?Eroare, ?Descriere, ?Versiune, ?Log, ?Ini, ?InfoContact, ?InfoSistem, 0)"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("?CheieHard", MySqlDbType.String, 255)
            cmd.Parameters.Add("?Eroare", MySqlDbType.String)
            cmd.Parameters.Add("?Descriere", MySqlDbType.String)
            cmd.Parameters.Add("?Versiune", MySqlDbType.String, 255)
            cmd.Parameters.Add("?Log", MySqlDbType.MediumBlob)
            cmd.Parameters.Add("?Ini", MySqlDbType.MediumBlob)
            cmd.Parameters.Add("?InfoContact", MySqlDbType.String, 255)
            cmd.Parameters.Add("?InfoSistem", MySqlDbType.String)

            cmd.Parameters("?CheieHard").Value = _cheie
            'Eroarea trebuie transmisa abia dupa ce utilizatorul apasa butonul "Trimite"
            cmd.Parameters("?Eroare").Value = "Fara eroare"
            'Descrierea se pune intr-un textbox iar ce scrie utilizatorul sa trimite
            cmd.Parameters("?Descriere").Value = "Trimitere Log"
            'Versiunea trebuie sa vina ca parametru la initializarea clasei
            cmd.Parameters("?Versiune").Value = _versiune
            ' The zipped bytes are read before the temporary zip is deleted, so the upload does
            ' not depend on that file.
            cmd.Parameters("?Log").Value = Vlog
            cmd.Parameters("?Ini").Value = vIni
            'Persoana de contact poate fi furtizata ca parametru
            cmd.Parameters("?InfoSistem").Value = GetSystemInfos()

            ' If this throws, the Catch shows a message and the log deletion below is skipped, so
            ' a later retry still finds the log.
            cmd.ExecuteNonQuery()
            If (File.Exists(_logFile)) Then File.Delete(_logFile)
            MsgBox("Fisierul log a fost trimis!")

        Catch
            MsgBox("A aparut o eroare la trimiterea datelor! Va recomandam sa incercati sa printati si sa ne contactati!")
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same upload as SendLog, but it takes the error, description, version and contact from the
    ''' form. On a connection failure it returns before touching any file.
    ''' </summary>
    Private Sub btnTrimite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrimite.Click
        If conectareDbNet() = False Then
            MessageBox.Show("Probleme privind conectarea la baza de date de pe internet. Asigurati-va ca sunteti logati la internet si apelati din nou 'Inregistrare OnLine'. Daca problema persista contactati producatorul.", "Atentie...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim vIni As Byte() = New Byte() {0, 0}
        Dim Vlog As Byte() = New Byte() {0, 0}


        If (File.Exists(_logFile)) Then
            Dim fz As FastZip = New FastZip()
            fz.CreateZip(_logFile + ".zip", _logFile.Substring(0, _logFile.LastIndexOf("\")), False, _logFile.Substring(_logFile.LastIndexOf("\") + 1) & "$")
            Vlog = File.ReadAllBytes(_logFile + ".zip")
            File.Delete(_logFile + ".zip")
            ' As in SendLog, the log is deleted only after the INSERT succeeds.
        End If
        If (File.Exists(_iniFile)) Then
            vIni = File.ReadAllBytes(_iniFile)
        End If
        Try
            ' Replaces the designer command with a new one tied to the connection that
            ' conectareDbNet just opened.
            Me.MySqlCommand1 = Me.MySqlConnection1.CreateCommand()
            Me.MySqlCommand1.CommandText = "INSERT INTO Erori (CheieHard, Eroare, Descriere, Versiune, Log, Ini, InfoContact, InfoSistem, Preluata) VALUES (?CheieHard, ?Eroare, ?Descriere, ?Versiune, ?Log, ?Ini, ?InfoContact, ?InfoSistem, 0)"
            Me.MySqlCommand1.Parameters.Clear()
            Me.MySqlCommand1.Parameters.Add("?CheieHard", MySqlDbType.String, 255)
            Me.MySqlCommand1.Parameters.Add("?Eroare", MySqlDbType.String)
            Me.MySqlCommand1.Parameters.Add("?Descriere", MySqlDbType.String)
            Me.MySqlCommand1.Parameters.Add("?Versiune", MySqlDbType.String, 255)
            Me.MySqlCommand1.Parameters.Add("?Log", MySqlDbType.MediumBlob)
            Me.MySqlCommand1.Parameters.Add("?Ini", MySqlDbType.MediumBlob)
            Me.MySqlCommand1.Parameters.Add("?InfoContact", MySqlDbType.String, 255)
            Me.MySqlCommand1.Parameters.Add("?InfoSistem", MySqlDbType.String)

            Me.MySqlCommand1.Parameters("?CheieHard").Value = _cheie
            ' In grid mode txtEroare holds eroare_txt, the grid contents as text.
            Me.MySqlCommand1.Parameters("?Eroare").Value = Me.txtEroare.Text
            Me.MySqlCommand1.Parameters("?Descriere").Value = Me.txtDescriere.Text
            ' Taken from the text box, which the constructor filled from the shared version.
            Me.MySqlCommand1.Parameters("?Versiune").Value = Me.txtVersiune.Text
            Me.MySqlCommand1.Parameters("?Log").Value = Vlog
            Me.MySqlCommand1.Parameters("?Ini").Value = vIni
            ' Joins the two contact fields with ", ". For example, "A" and "B" give "A, B", and
            ' two empty fields give ", ".
            Me.MySqlCommand1.Parameters("?InfoContact").Value = txtFirma.Text & ", " & txtPers.Text
            Me.MySqlCommand1.Parameters("?InfoSistem").Value = GetSystemInfos()

            Me.MySqlCommand1.ExecuteNonQuery()
            If (File.Exists(_logFile)) Then File.Delete(_logFile)
            MsgBox("Eroarea a fost trimisa!")
            ' The form closes only on success, so after a failure the user can retry or print.
            Me.Close()
        Catch
            MsgBox("A aparut o eroare la trimiterea datelor! Va recomandam sa incercati sa printati si sa ne contactati!")
        Finally
            ' Closes the connection even when the insert fails.
            Me.MySqlConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Prints without any database connection. Five report parameters are filled from the form, and
    ''' each name must exist in RaportEroare.
    ''' </summary>
    Private Sub btnPrinteaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinteaza.Click
        Dim EroareTxt As String
        Dim DescriereTxt As String
        Dim InfoSistemTxt As String
        Dim VersiuneTxt As String
        Dim InfoContactTxt As String

        Dim raportEroare As New RaportEroare
        Dim pdvEroare As New ParameterDiscreteValue
        Dim pdvDescriere As New ParameterDiscreteValue
        Dim pdvVersiune As New ParameterDiscreteValue
        Dim pdvInfoSistem As New ParameterDiscreteValue
        Dim pdvInfoContact As New ParameterDiscreteValue

        ' In text mode this can differ from txtEroare, which holds CStr(eroare) and not
        ' eroare_txt.
        EroareTxt = Me.eroare_txt
        DescriereTxt = Me.txtDescriere.Text
        VersiuneTxt = Me.txtVersiune.Text
        InfoContactTxt = Me.txtFirma.Text + ", " + Me.txtPers.Text
        ' System info is gathered again at print time, so the memory figures show the state at
        ' that moment.
        InfoSistemTxt = GetSystemInfos()

        pdvEroare.Value = EroareTxt
        raportEroare.ParameterFields.Find("eroare", raportEroare.Name).CurrentValues.AddValue(pdvEroare.Value)

        pdvDescriere.Value = DescriereTxt
        raportEroare.ParameterFields.Find("descriere", raportEroare.Name).CurrentValues.AddValue(pdvDescriere.Value)

        pdvVersiune.Value = VersiuneTxt
        raportEroare.ParameterFields.Find("versiune", raportEroare.Name).CurrentValues.AddValue(pdvVersiune.Value)

        pdvInfoContact.Value = InfoContactTxt
        raportEroare.ParameterFields.Find("infocontact", raportEroare.Name).CurrentValues.AddValue(pdvInfoContact.Value)

        pdvInfoSistem.Value = InfoSistemTxt
        raportEroare.ParameterFields.Find("infosistem", raportEroare.Name).CurrentValues.AddValue(pdvInfoSistem.Value)

        ' The entry goes into the local log before the report is shown, so a later send or log
        ' print includes it.
        LogEroare.Add(DescriereTxt, Me.txtEroare.Text, True, True)

        ' The report is handed to the viewer's shared instance, the same one PrintLogEroare uses.
        Dim frmRaport As frmReportViewer = frmReportViewer.GetInstance
        frmRaport.addReport(True, raportEroare, "Raporteaza eroare", -1, "Fisier prin care este descrisa o eroare")
    End Sub
End Class
