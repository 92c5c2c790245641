' Lists the databases on the current SQL Server instance for the database-selection form, checks
' whether a chosen database may be opened, and connects to it. fillDBFromServer fills the BazeDate
' table of _dsFM with one row for each database that passes the structure check, followed by
' indented rows for the backup files found in each valid folder. Connecting through conectareDB or
' conectareBazaDate runs these steps in order: the cloud owner check, the Full/Gratuit type check
' built on TipBD, the data check, a schema update and the login. It then reloads that list. Option
' Compare Text makes every string = and <> in this file case-insensitive, including the
' comparisons on user names, type codes and menu texts.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used only for cloud users. It accepts the database when exactly one Versiune row matches the
    ''' organisation stored in the registry, or, when no organisation is set, the current Windows
    ''' user name. A count of 0 or 2 returns False. If the query throws, the check returns True and
    ''' does not block the connection.
    ''' </summary>
    Public Function validareCloudLaConectare(ByVal cnnDBstring As String) As Boolean
        Dim cnn As New SqlConnection(cnnDBstring)
        Dim sql As String = ""
        Try
            ' An organisation counts as set only when the registry value is neither the library's
            ' no-value marker nor blank after trimming. The same test appears again in
            ' fillDBFromServer and conectareBazaDate.
            If clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString() <> clsFormatareCheckBox.noValueString AndAlso clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString().Trim() <> "" Then
                sql = "SELECT COUNT(*) FROM Versiune WHERE WorkgroupIdCloud='" & clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString().Replace("'", "''") & "'"
                If Optim.getIntegerValue(utilDB.executeScalar(sql, cnn)) = 1 Then
                    Return True
                End If
            Else
                sql = "SELECT COUNT(*) FROM Versiune WHERE UserCloud='" & Environment.UserName.Replace("'", "''") & "'"
                If Optim.getIntegerValue(utilDB.executeScalar(sql, cnn)) = 1 Then
                    Return True
                End If
            End If
        Catch ex As Exception
            Return True
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Rebuilds the whole list from scratch. It clears _dsFM, adds one row per database that
    ''' qualifies, runs ValidareBazeDeDate, appends backup-file rows under each row whose
    ''' FolderValid is TRUE, runs ValidareBazeDeDate again and then accepts all changes. It is
    ''' called after every connect, disconnect and type conversion.
    ''' </summary>
    Private Sub fillDBFromServer(ByVal serverConnnectionString As String, ByVal createShare As Boolean)
        Dim cnn As New SqlConnection(serverConnnectionString)
        Dim dtBaze As New DataTable
        utilDB.fillDBServer(cnn, dtBaze)
        _dsFM.Clear()
        ' Clearing the expression turns FolderValid into an ordinary column, so its values are
        ' stored per row instead of being computed. The Select("FolderValid=TRUE") below reads
        ' those stored values.
        _dsFM.BazeDate.FolderValidColumn.Expression = ""
        ' When this registry value differs from the fixed text, the service-based automatic backup
        ' button is shown and the SQL Server one is hidden. When the value matches, both buttons
        ' keep their current visibility.
        If clsFormatareCheckBox.regKey_DevizD_Value("", "caca").ToString() <> "maca" Then
            tsbtnConfigurareSalvareAutomataServiciu.Visible = True
            tsbtnConfigurareSalvareAutomataSQLServer.Visible = False
            ' Under Mono the buttons merged into ToolStrip2 keep ToolStrip1 as their owner, whose
            ' layout a Visible change asks for: ToolStrip2 places them.
            ToolStrip2.PerformLayout()
        End If

        Dim numitor As Integer
        Dim verificaStructura As Boolean = True
        ' A registry value of "1" skips structuraCorecta, so every database on the server is
        ' listed. Any other value, including a missing one, keeps the check.
        Dim showAllDb As String = clsFormatareCheckBox.regKey_DevizD_Value("", "ShowAllDbFromServer").ToString()
        If showAllDb = "1" Then
            verificaStructura = False
        Else
            verificaStructura = True
        End If

        ' Cloud users other than Administrator see only rows whose WorkgroupIdCloud matches the
        ' registry organisation or whose UserCloud matches their own name. Single quotes are
        ' doubled so that a name like O'Neil stays a valid filter literal.
        If clsDrepturiAplicatie.tipAplicatie = clsDrepturiAplicatie.tipuriAplicatie.Cloud AndAlso Environment.UserName <> "Administrator" Then
            Dim numeUtilizator As String = Environment.UserName
            If clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString() <> clsFormatareCheckBox.noValueString AndAlso clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString().Trim() <> "" Then
                With DataView1
                    .RowFilter = "WorkgroupIdCloud='" & clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString().Replace("'", "''") & "' OR UserCloud='" & numeUtilizator.Replace("'", "''") & "'"
                End With
            Else
                DataView1.RowFilter = "UserCloud='" & numeUtilizator.Replace("'", "''") & "'"
            End If
        End If

        ' The databases are visited in DATABASE_NAME order. cnn is replaced for each database, so
        ' after the loop it holds the last database's connection, or the server connection if the
        ' server returned no databases.
        For Each row As DataRow In dtBaze.Select("", "DATABASE_NAME")
            Dim denumire As String = row("DATABASE_NAME").ToString().Trim()
            cnn = New SqlConnection(utilDB.dataBaseConnectionString(denumire))
            Try
                Dim structuraOk As Boolean = True
                If verificaStructura Then
                    structuraOk = structuraCorecta(cnn)
                Else
                    structuraOk = True
                End If
                If structuraOk Then
                    Dim rowNou As dsFileManagementNew.BazeDateRow = _dsFM.BazeDate.NewBazeDateRow()
                    ' Only the database named in utilDB.denumireBazaDate is marked as connected.
                    ' The comparison is case-insensitive.
                    rowNou.Conectat = (denumire = utilDB.denumireBazaDate.Trim())
                    rowNou.Denumire = denumire
                    ' DATABASE_SIZE is divided by 1024. For example, a reported 2048 is stored as
                    ' 2.
                    rowNou.Dimensiune = Optim.getDecimalValue(row("DATABASE_SIZE")) / 1024
                    rowNou.CaleDB = ""
                    ' The sort position starts as the row's key. Backup rows below take fractional
                    ' positions just above it.
                    rowNou.Pozitie = rowNou.codDB
                    ' Versiune, Descriere, UserCloud and WorkgroupIdCloud are each read inside
                    ' their own Try, so a database lacking that column or value is still listed
                    ' with the field left unset.
                    Try
                        rowNou.Versiune = clsConstante.getVariantaComerciala(utilDB.executeScalar("SElECT VersiuneStructura FROM Versiune", cnn).ToString(), False)
                    Catch ex As Exception
                    End Try
                    Try
                        rowNou.Descriere = utilDB.executeScalar("SELECT Descriere FROM Versiune", cnn).ToString()
                    Catch ex As Exception
                    End Try
                    ' The two file-path reads are not wrapped. If either fails, the outer Catch
                    ' skips the whole database, and the row is never added.
                    rowNou.LocatieFisierMDF = utilDB.executeScalar("SELECT physical_name FROM sys.database_files WHERE type_desc='ROWS'", cnn).ToString()
                    rowNou.LocatieFisier_logLDF = utilDB.executeScalar("SELECT physical_name FROM sys.database_files WHERE type_desc='LOG'", cnn).ToString()
                    rowNou.SelectatDelete = False
                    ' A database whose type cannot be read as Full or Trial is still listed, with
                    ' an empty TipBaza.
                    Select Case TipBD(cnn)
                        Case enum_TipBD.Full
                            rowNou.TipBaza = "Full"
                        Case enum_TipBD.Trial
                            rowNou.TipBaza = "Gratuit"
                        Case Else
                            rowNou.TipBaza = ""
                    End Select
                    Try
                        rowNou.UserCloud = Optim.getStringValue(utilDB.executeScalar("SELECT UserCloud FROM Versiune", cnn))
                    Catch ex As Exception
                    End Try
                    Try
                        rowNou.WorkgroupIdCloud = Optim.getStringValue(utilDB.executeScalar("SELECT WorkgroupIdCloud FROM Versiune", cnn))
                    Catch ex As Exception
                    End Try
                    _dsFM.BazeDate.AddBazeDateRow(rowNou)
                End If
            Catch ex As Exception
            Finally
                ' Each per-database connection is closed whether the row was added, skipped or
                ' failed.
                cnn.Close()
            End Try
        Next

        Dim showBtnRestart As String = clsFormatareCheckBox.regKey_DevizD_Value("", "ShowBtnRestartServer").ToString()
        If showBtnRestart = "1" Then
            btnRestart.Visible = True
        Else
            btnRestart.Visible = False
        End If

        ' cnn.DataSource gives the server name from whichever connection cnn holds at this point.
        ValidareBazeDeDate(cnn.DataSource, createShare, False)

        ' Each backup file gets the position rowBaza.Pozitie + (1000000 − n) / 1000000, where n is
        ' the file's index within its folder. With a database at position 7, the first file gets
        ' 7.999999 and the second 7.999998. Backups therefore sort after their database, in
        ' reverse listing order, and stay below 8 for up to 999,999 files.
        numitor = 1000000
        For Each rowBaza As dsFileManagementNew.BazeDateRow In _dsFM.BazeDate.Select("FolderValid=TRUE")
            Dim caleFolder As String = rowBaza.CaleFolderDB & rowBaza.NumeFolderGarnetoDate & "\" & rowBaza.NumeFolderSQLServer & "\" & rowBaza.NumeBazaFolder
            Dim contor As Decimal = 0
            For Each fisier As String In getFisiereSalvari(caleFolder)
                contor = contor + 1
                Dim infoFisier As New System.IO.FileInfo(caleFolder & "\" & fisier)
                Dim rowSalvare As dsFileManagementNew.BazeDateRow = _dsFM.BazeDate.NewBazeDateRow()
                ' The leading spaces indent the file name so that it reads as a child of the
                ' database row above it.
                rowSalvare.Denumire = "         " & infoFisier.Name
                rowSalvare.Salvare = True
                rowSalvare.Conectat = False
                rowSalvare.Descriere = ""
                rowSalvare.CaleDB = ""
                ' The file length in bytes is converted to megabytes. For example, 5,242,880 bytes
                ' becomes 5.
                rowSalvare.Dimensiune = CDec(infoFisier.Length) / 1024 / 1024
                rowSalvare.Pozitie = rowBaza.Pozitie + (numitor - contor) / numitor
                ' The path as the program builds it: FullName answers it with the system's separator
                ' (under Mono "/"), which ValidareBazeDeDate does not split.
                rowSalvare.LocatieFisierMDF = caleFolder & "\" & fisier
                ' Both path fields of a backup row hold the same file path.
                rowSalvare.LocatieFisier_logLDF = caleFolder & "\" & fisier
                _dsFM.BazeDate.AddBazeDateRow(rowSalvare)
            Next
        Next

        ' ValidareBazeDeDate runs a second time, now with the backup rows present and createShare
        ' off.
        ValidareBazeDeDate(cnn.DataSource, False, True)
        clsSchimbaCnnString.ChangeConnectionString()
        ' Accepting changes marks every added row as Unchanged, so the freshly built list is not
        ' reported as pending edits.
        _dsFM.BazeDate.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Reads the type codes from the first row of Versiune cross-joined with ISUQID_NOSELXXXDATA.
    ''' If either table is empty, the result is Modificat. The pair TipI "F" with TipV "H" gives
    ''' Full, "G" with "I" gives Trial, and any other pair gives Modificat. A SqlException whose
    ''' message mentions 'Tip' gives Nedeterminat, and any other SqlException gives EroareLaCitire.
    ''' Exceptions that are not SqlException are not caught here.
    ''' </summary>
    Private Shared ReadOnly Property TipBD(ByVal cnn As SqlConnection) As enum_TipBD
        Get
            Dim dtTip As DataTable
            Dim sql As String = "SELECT Versiune.Tip AS TipV, ISUQID_NOSELXXXDATA.Tip AS TipI FROM Versiune CROSS JOIN ISUQID_NOSELXXXDATA"
            dtTip = New DataTable
            Try
                utilDB.FillDataTable(sql, dtTip, cnn)
            Catch ex As SqlException
                If ex.Message.Contains("'Tip'") Then
                    Return enum_TipBD.Nedeterminat
                End If
                Return enum_TipBD.EroareLaCitire
            End Try
            If dtTip.Rows.Count = 0 Then
                Return enum_TipBD.Modificat
            End If
            Dim tipI As String = dtTip.Rows(0)("TipI").ToString()
            Dim tipV As String = dtTip.Rows(0)("TipV").ToString()
            Select Case True
                Case tipI = "F" And tipV = "H"
                    Return enum_TipBD.Full
                Case tipI = "G" And tipV = "I"
                    Return enum_TipBD.Trial
                Case Else
                    Return enum_TipBD.Modificat
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Shared check that shows a message and returns False for a changed database, for an
    ''' unreadable type, for a Full database without the license flag, and for a Trial database with
    ''' the flag. A Nedeterminat type is accepted. Unlike TipBDCorect_local, it never offers
    ''' conversion.
    ''' </summary>
    Public Shared ReadOnly Property TipBDCorect(ByVal cnnDBstring As String) As Boolean
        Get
            Dim tip As enum_TipBD = TipBD(New SqlConnection(cnnDBstring))
            Select Case tip
                Case enum_TipBD.Modificat
                    MessageBox.Show("Au fost realizate modificari nepermise asupra bazei de date." & vbCrLf & "Contactati serviciul tehnic!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                Case enum_TipBD.Nedeterminat
                    Return True
                Case enum_TipBD.EroareLaCitire
                    MessageBox.Show("Probleme privind determinarea tipului bazei de date", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                Case enum_TipBD.Full, enum_TipBD.Trial
                    Dim formatare As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
                    Select Case True
                        Case tip = enum_TipBD.Full AndAlso Not formatare._HASPprezent
                            MessageBox.Show("Nu va puteti conecta cu versiunea GRATUITA la o baza FULL." & vbCrLf & vbCrLf & "Pentru a rezolva aceasta problema inchideti aplicatia si apoi verificati daca:" & vbCrLf & "      - licenta usb este prezenta intr-un port USB functional" & vbCrLf & "      - led-ul de culoare rosie de pe licenta USB este aprins" & vbCrLf & "      - sunteti conectat direct la statie si nu cu Remote Desktop Connection." & vbCrLf & vbCrLf & "Daca led-ul de culoare rosie de pe licenta USB nu este aprins incercati sa schimbati portul usb in care acesta este conectat sau verificati daca sunt instalate driverele pentru acesta", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            Return False
                        Case tip = enum_TipBD.Trial AndAlso formatare._HASPprezent
                            MessageBox.Show("Nu va puteti conecta cu versiunea FULL la o baza GRATUITA", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            Return False
                    End Select
                    Return True
                Case Else
                    Return False
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Form-level version of TipBDCorect. When the type does not match the license, it asks whether
    ''' to convert the database and returns True only if the conversion dialog is confirmed.
    ''' </summary>
    Private ReadOnly Property TipBDCorect_local(ByVal cnnDBstring As String) As Boolean
        Get
            Dim tip As enum_TipBD = TipBD(New SqlConnection(cnnDBstring))
            Select Case tip
                Case enum_TipBD.Modificat
                    MessageBox.Show("Au fost realizate modificari nepermise asupra bazei de date." & vbCrLf & "Contactati serviciul tehnic!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                Case enum_TipBD.Nedeterminat
                    Return True
                Case enum_TipBD.EroareLaCitire
                    MessageBox.Show("Probleme privind determinarea tipului bazei de date", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                Case enum_TipBD.Full, enum_TipBD.Trial
                    Dim formatare As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
                    Select Case True
                        ' Launching with "-administrare" as the first command-line argument skips
                        ' the Full-without-license refusal, and the code falls through to Return
                        ' True. Argument 0 is the program path, so the length test makes sure
                        ' argument 1 exists before it is read.
                        Case tip = enum_TipBD.Full AndAlso Not formatare._HASPprezent AndAlso Not (Environment.GetCommandLineArgs().Length <> 1 AndAlso Environment.GetCommandLineArgs()(1) = "-administrare")
                            If MessageBox.Show("Nu va puteti conecta cu versiunea GRATUITA la o baza FULL." & vbCrLf & vbCrLf & "Pentru a rezolva aceasta problema inchideti aplicatia si apoi verificati daca:" & vbCrLf & "      - licenta usb este prezenta intr-un port USB functional" & vbCrLf & "      - led-ul de culoare rosie de pe licenta USB este aprins" & vbCrLf & "      - sunteti conectat direct la statie si nu cu Remote Desktop Connection." & vbCrLf & vbCrLf & "Daca led-ul de culoare rosie de pe licenta USB nu este aprins incercati sa schimbati portul usb in care acesta este conectat sau verificati daca sunt instalate driverele pentru acesta" & vbCrLf & "Doriti convertirea bazei de date la versiunea GRATUITA?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Hand) = DialogResult.No Then
                                Return False
                            End If
                            ' FG rewrites the codes to the Trial pair and GF to the Full pair.
                            ' After either conversion the list is reloaded by
                            ' convertireBazaLaFullSauGratuit.
                            If Not convertireBazaLaFullSauGratuit(cnnDBstring, frmGratuitToFull.enum_TipConvertire.FG) Then
                                Return False
                            End If
                            Return True
                        Case tip = enum_TipBD.Trial AndAlso formatare._HASPprezent
                            If MessageBox.Show("Nu va puteti conecta cu versiunea FULL la o baza GRATUITA." & vbCrLf & "Doriti convertirea bazei de date la versiunea FULL?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                                Return False
                            End If
                            If Not convertireBazaLaFullSauGratuit(cnnDBstring, frmGratuitToFull.enum_TipConvertire.GF) Then
                                Return False
                            End If
                            Return True
                    End Select
                    Return True
                Case Else
                    Return False
            End Select
        End Get
    End Property

    Private Sub initializareProprietati()
        ' Caches the administrator permission in _dreptDeAdministrator.
        _dreptDeAdministrator = ArePermisiuniAdministrator
    End Sub

    ''' <summary>
    ''' Resolves the row key to a database name and delegates to conectareBazaDate. If no row has
    ''' that key, FindBycodDB yields Nothing and reading Denumire throws.
    ''' </summary>
    Private WriteOnly Property conectareDB(ByVal codDB As Integer, ByVal createShare As Boolean) As Boolean
        Set(ByVal value As Boolean)
            Dim denumire As String = _dsFM.BazeDate.FindBycodDB(codDB).Denumire
            conectareBazaDate(denumire, createShare) = value
        End Set
    End Property

    ''' <summary>
    ''' Setting True runs the connection steps. Any failed step sets False, which clears
    ''' utilDB.denumireBazaDate and reloads the list. Setting False alone disconnects. Both paths
    ''' end by reloading the list from the server and refreshing the connection strings.
    ''' </summary>
    Private WriteOnly Property conectareBazaDate(ByVal denumire As String, ByVal createShare As Boolean) As Boolean
        Set(ByVal value As Boolean)
            If value Then
                utilDB.denumireBazaDate = denumire
                ' Reading the name back confirms that utilDB kept the name just assigned. A
                ' mismatch is treated as a failed connection.
                If denumire = utilDB.denumireBazaDate Then
                    Dim cnnDBstring As String = utilDB.dataBaseConnectionString(denumire)
                    If clsDrepturiAplicatie.tipAplicatie = clsDrepturiAplicatie.tipuriAplicatie.Cloud AndAlso Environment.UserName <> "Administrator" AndAlso Not validareCloudLaConectare(cnnDBstring) Then
                        conectareBazaDate(denumire, createShare) = False
                        Return
                    End If
                    If Not TipBDCorect_local(cnnDBstring) OrElse Not validareDataConstructLaConectare(cnnDBstring) Then
                        MsgBox("Conectare esuata", MsgBoxStyle.OkOnly)
                        conectareBazaDate(denumire, createShare) = False
                        Return
                    End If
                    ' The schema update must succeed and the login must pass before the database
                    ' counts as connected.
                    Dim actualizare As New updateDBClient(cnnDBstring, "493", False)
                    If actualizare.updateReusit AndAlso frmLoginApp.TryLogin() Then
                        ' In cloud mode, a successful connection stamps Versiune with the current
                        ' user name and, when set, with the organisation. This is how
                        ' fillDBFromServer and validareCloudLaConectare later match the database
                        ' to this user.
                        If clsDrepturiAplicatie.tipAplicatie = clsDrepturiAplicatie.tipuriAplicatie.Cloud Then
                            Dim cnn As New SqlConnection(cnnDBstring)
                            utilDB.executeNonQuery("UPDATE Versiune SET UserCloud='" & Environment.UserName.Replace("'", "''") & "'", cnn)
                            If clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString() <> clsFormatareCheckBox.noValueString AndAlso clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString().Trim() <> "" Then
                                utilDB.executeNonQuery("UPDATE Versiune SET WorkgroupIdCloud='" & clsFormatareCheckBox.regKey_DevizD_Value("", "Organizatia").ToString().Replace("'", "''") & "'", cnn)
                            End If
                        End If
                        MsgBox("Conectare cu succes", MsgBoxStyle.OkOnly)
                        frmConfigurareBackupAutomatServiciu.salveazaFisierConfigurareBackUp()
                    Else
                        MsgBox("Conectare esuata", MsgBoxStyle.OkOnly)
                        conectareBazaDate(denumire, createShare) = False
                    End If
                Else
                    MsgBox("Conectare esuata", MsgBoxStyle.OkOnly)
                    conectareBazaDate(denumire, createShare) = False
                End If
            Else
                utilDB.denumireBazaDate = ""
            End If
            fillDBFromServer(utilDB.serverConnectionString("", 60), createShare)
            clsSchimbaCnnString.ChangeConnectionString()
        End Set
    End Property

    ''' <summary>
    ''' Passes only when exactly one row of the identifying table has the expected identifier value.
    ''' Zero rows, several rows, a missing table or any query error all return False, and the
    ''' database is then left out of the list.
    ''' </summary>
    Private Function structuraCorecta(ByRef cnn As SqlConnection) As Boolean
        Dim sql As String
        sql = "   SELECT COUNT(*)" & vbCrLf & "   FROM [" & DenumireTabelIdentificatorUnic & "]" & vbCrLf & "   WHERE [" & DenumireTabelIdentificatorUnic & "].[" & DenumireCampIdentificatorUnic & "]='" & ValoareCampIdentificatorUnic & "'"
        Try
            If CInt(utilDB.executeScalar(sql, cnn)) = 1 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub btnSQLServer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSQLServer.Click
        SelectNewServer()
    End Sub

    Private Sub lblServer_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblServer.LinkClicked
        SelectNewServer()
    End Sub

    ''' <summary>
    ''' After a server is chosen in the browser dialog, it stores the trimmed server name and
    ''' enables Timer1, which carries out the follow-up work. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub SelectNewServer()
        Dim frm As New frmServerBrowser
        If frm.ShowDialog() = DialogResult.OK Then
            utilDB.caleServer(False) = frm.txtServerCurent.Text.Trim()
            Timer1.Enabled = True
        End If
    End Sub

    Private Function convertireBazaLaFullSauGratuit(ByVal cnnDBstring As String, ByVal tipConvertire As frmGratuitToFull.enum_TipConvertire) As Boolean
        Dim frm As New frmGratuitToFull(tipConvertire)
        Dim rnd As New Random
        frm.txtCodLocal.Text = CStr(rnd.Next(100000, Integer.MaxValue))
        If frm.ShowDialog() = DialogResult.OK Then
            Dim cnn As SqlConnection
            Dim sql As String = ""
            Select Case tipConvertire
                Case frmGratuitToFull.enum_TipConvertire.GF
                    sql = "UPDATE Versiune SET Tip='H';" & vbCrLf & "UPDATE ISUQID_NOSELXXXDATA SET Tip='F'"
                Case frmGratuitToFull.enum_TipConvertire.FG
                    sql = "UPDATE Versiune SET Tip='I';" & vbCrLf & "UPDATE ISUQID_NOSELXXXDATA SET Tip='G'"
            End Select
            cnn = New SqlConnection(cnnDBstring)
            utilDB.executeNonQuery(sql, cnn)
            fillDBFromServer(utilDB.serverConnectionString("", 60), False)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' The split button repeats whichever menu action its current text names, and only when that
    ''' menu item is enabled. Any other text runs the ISCP addition, gated by the enabled state of
    ''' BazaNouaToolStripMenuItem.
    ''' </summary>
    Private Sub tsbNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbNew.ButtonClick
        Select Case tsbNew.Text
            Case BazaNouaToolStripMenuItem.Text
                If BazaNouaToolStripMenuItem.Enabled Then
                    BazaNouaToolStripMenuItem_Click(sender, e)
                End If
            Case BazaExempluToolStripMenuItem.Text
                If BazaExempluToolStripMenuItem.Enabled Then
                    BazaExempluToolStripMenuItem_Click(sender, e)
                End If
            Case Else
                If BazaNouaToolStripMenuItem.Enabled Then
                    BazaDeDateNouaToolStripMenuItem_Click(sender, e)
                End If
        End Select
    End Sub

    Private Sub BazaNouaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BazaNouaToolStripMenuItem.Click
        AdaugareBaza(enum_adaugareBaza.noua)
    End Sub

    Private Sub BazaDeDateNouaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BazaDeDateNouaToolStripMenuItem.Click
        AdaugareBaza(enum_adaugareBaza.ISCP)
    End Sub
End Class
