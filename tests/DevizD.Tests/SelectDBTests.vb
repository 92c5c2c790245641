' Drives the database window FrmSelectDB against a real SQL Server instance reached through
' BazaDateStandIn, calling its private handlers by reflection as its buttons and menus would.
' FrmSelectDBFixture prepares everything once per test class: PATH, the template backups, registry
' settings and a temporary data-files folder. It then opens the window and creates the database
' Noua through it, and every test in the class shares that window and server, so databases made by
' one test stay for the next. UtilizatorFereastra polls the open modal forms on a UI timer and
' answers them. It takes names and file paths from its Raspunsuri queue and collects their texts
' in Mesaje, so a test enqueues its answers before calling a handler and checks messages and
' server state afterwards. FrmSelectDBAltPortFixture repeats the setup on a port other than 1433,
' for SelectDBAltPortTests.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports Microsoft.Win32

''' <summary>
''' The database window (FrmSelectDB) on the stand-in as the start sets it up: the server is this
''' machine by its name (SQL Server's port 1433), the data-files folder a drive root "&lt;tmp&gt;/C:\"
''' as the partition dialog writes it, the templates Template\ISDP_Full and Template\ISDP_Gratuit
''' beside the program and the service-command stand-ins on PATH. The window is open and has
''' listed the server's databases; a database made by its "Baza de date noua" (Gratuit here: no
''' dongle) is connected and upgraded to 493.
''' </summary>
Public Class FrmSelectDBFixture
    Inherits BazaDateStandIn
    Implements IDisposable

    ''' <summary>
    ''' Drive root the window is given, for example "&lt;tmp&gt;/selectdb-&lt;guid&gt;/C:\". Tests
    ''' append backslash paths to it, because the window reports file locations in that form.
    ''' </summary>
    Public ReadOnly Unitate As String
    Public ReadOnly Utilizator As UtilizatorFereastra
    Public ReadOnly Fereastra As FrmSelectDB
    Public Const BazaNoua As String = "Noua"
    ''' <summary>
    ''' Snapshot of the messages and cancelled windows from creating Noua, kept because each test
    ''' clears Mesaje. Assertions use it as failure text when Noua is missing.
    ''' </summary>
    Public ReadOnly MesajeBazaNoua As List(Of String)
    Private ReadOnly _folderTemp As String
    ''' <summary>
    ''' Registry value found before setup. Dispose writes it back.
    ''' </summary>
    Private ReadOnly _locatieVeche As Object
    ''' <summary>
    ''' Read as a field initializer, before the constructor body changes PATH, so Dispose restores
    ''' the original value.
    ''' </summary>
    Private ReadOnly _pathVechi As String = Environment.GetEnvironmentVariable("PATH")

    Public Sub New()
        ' Port 1433 keeps the server name as the machine name alone.
        Me.New(1433)
    End Sub

    ''' <param name="portCerut">The stand-in's port (0: a free one); for another than 1433 the start writes the server as "machine,port".</param>
    Protected Sub New(ByVal portCerut As Integer)
        MyBase.New("Sdb", portCerut)
        ' A failure anywhere in setup disposes what was built so far and rethrows. PATH, the
        ' registry location and the temporary folder are restored even though xUnit never receives
        ' the fixture. Dispose checks each member for Nothing because setup may have stopped
        ' partway.
        Try
            ' Four levels above the test assembly's folder is the root that holds stubs and
            ' DevizD/src.
            Dim radacina As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
            ' The stub folder is put first, with ':' as the separator, so its commands are found
            ' before any others of the same name.
            Environment.SetEnvironmentVariable("PATH", Path.Combine(radacina, "stubs", "ServiceCommands") & ":" & _pathVechi)
            ' The templates as the start builds them: the schema script run on a database, written out.
            Dim script As String = File.ReadAllText(Path.Combine(radacina, "DevizD", "src", "Template", "ISDP_Full.sql"))
            ' Multiline makes ^ and $ match at each line, so the split happens on lines holding
            ' only GO. GO separates batches for client tools and is not T-SQL, so each batch runs
            ' on its own. Blank batches are skipped.
            For Each lot As String In Text.RegularExpressions.Regex.Split(script, "^GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                If lot.Trim.Length > 0 Then Executa(lot)
            Next
            ' Both templates get the same content: the BACKUP DATABASE output of the schema
            ' database under the .mdf name, and an empty _log.ldf beside it.
            For Each sablon As String In New String() {"ISDP_Full", "ISDP_Gratuit"}
                Dim folder As String = Path.Combine(Application.StartupPath, "Template", sablon)
                Directory.CreateDirectory(folder)
                ' BACKUP TO DISK appends a new backup set to an existing file by default, so the
                ' old file is deleted first. File.Delete does nothing when the file is absent.
                File.Delete(Path.Combine(folder, sablon & ".mdf"))
                Executa("BACKUP DATABASE [" & NumeBazaDate & "] TO DISK = '" & Path.Combine(folder, sablon & ".mdf") & "'")
                File.WriteAllBytes(Path.Combine(folder, sablon & "_log.ldf"), New Byte() {})
            Next
            ' The install folder's files that the upgrade's steps read, and regedt32 where a step starts it.
            For Each fisier As String In Directory.GetFiles(Path.Combine(radacina, "DevizD", "src", "Instalare"))
                ' Overwrite is on, so a second run replaces the copies instead of failing.
                File.Copy(fisier, Path.Combine(Application.StartupPath, Path.GetFileName(fisier)), True)
            Next
            BazaDateActualizataFixture.pozitioneazaRegedt32(radacina)
            For Each fereastra As String In New String() {"Oferte", "Contracte", "Antemasuratoare", "DevizGeneral"}
                Pastreaza("\Proiecte\" & fereastra & "\Coloane", "GrupColoaneSelectat")
            Next
            Pastreaza("\Proiecte\ConfigurareSP\Coloane", "GrupColoaneSelectat_ConfigurareSP")
            ' Only the databases the window makes stay on the server.
            Using c As New SqlConnection("Data Source=127.0.0.1," & Port & ";User ID=sa;Password=sa;Pooling=False")
                c.Open()
                Call New SqlCommand("DROP DATABASE [" & NumeBazaDate & "]", c).ExecuteNonQuery()
            End Using
            ' The "N" format gives 32 hex digits without hyphens, so each fixture gets its own
            ' folder.
            _folderTemp = Path.Combine(Path.GetTempPath(), "selectdb-" & Guid.NewGuid.ToString("N"))
            ' With its GarneTo-Date folder, as the start makes it: a GarneTo-Date elsewhere (at "/") is then not taken instead.
            Directory.CreateDirectory(Path.Combine(_folderTemp, "C:", "GarneTo-Date"))
            Unitate = Path.Combine(_folderTemp, "C") & ":\"
            ' The current value is saved here, then replaced with Unitate, so the window sees the
            ' temporary drive.
            _locatieVeche = clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date")
            clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date") = Unitate
            ' For example, port 50123 gives "HOST,50123", while 1433 gives "HOST".
            Seteaza("", "NumeServer", Environment.MachineName & If(Port = 1433, "", "," & Port))
            Seteaza("", "ServerAuthenticationMode", 1)
            Seteaza("", "ServerUserName", "sa")
            Seteaza("", "ServerPassword", "sa")
            Seteaza("", "ServerLocal", "True")
            ' No database is connected when the window starts.
            Seteaza("", "NumeBazaDate", "")
            Pastreaza("", "User")
            Pastreaza("", "Parola")
            utilDB.caleServer(False).ToString()

            Utilizator = New UtilizatorFereastra
            ' Registry values are set before the window is constructed, so it reads them as it
            ' starts.
            Fereastra = New FrmSelectDB
            Fereastra.Show()
            ' DoEvents lets the Show and Load messages run before the timer handler is called.
            Application.DoEvents()
            ' The timer handler is invoked directly, so the window lists the server's databases
            ' now instead of on its own schedule.
            Apeleaza("Timer1_Tick", Nothing, EventArgs.Empty)
            ' The name is queued before AdaugareBaza because the name window opens modally inside
            ' that call. The responder's timer dequeues the name while the modal loop runs.
            Utilizator.Raspunsuri.Enqueue(BazaNoua)
            Apeleaza("AdaugareBaza", Tip("ISCP"))
            ' Concat with ToList copies both lists, so later clearing of Mesaje does not empty
            ' this snapshot.
            MesajeBazaNoua = Utilizator.Mesaje.Concat(Utilizator.FerestreInchise).ToList
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    ''' <summary>Runs one of the window's own methods, as its button or menu does.</summary>
    Public Function Apeleaza(ByVal metoda As String, ByVal ParamArray argumente() As Object) As Object
        ' NonPublic Or Instance finds only private or friend instance methods. A wrong name gives
        ' Nothing and the call fails, and exceptions thrown by the handler arrive wrapped in
        ' TargetInvocationException.
        Return GetType(FrmSelectDB).GetMethod(metoda, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Fereastra, argumente)
    End Function

    ''' <summary>A kind of AdaugareBaza (the window's own enum_adaugareBaza).</summary>
    Public Function Tip(ByVal nume As String) As Object
        ' Enum.Parse is case-sensitive here, so "ISCP" and "aleasa" must match the member names
        ' exactly. The boxed value is passed straight to AdaugareBaza.
        Return [Enum].Parse(GetType(FrmSelectDB).GetNestedType("enum_adaugareBaza", BindingFlags.NonPublic), nume)
    End Function

    Public ReadOnly Property Lista As dsFileManagementNew.BazeDateDataTable
        Get
            ' The private data set is read on every access, so Lista reflects the latest refresh.
            Return CType(GetType(FrmSelectDB).GetField("__dsFM", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Fereastra), dsFileManagementNew).BazeDate
        End Get
    End Property

    Public Function Rand(ByVal denumire As String) As dsFileManagementNew.BazeDateRow
        ' Single quotes are doubled for the DataTable filter, so "a'b" becomes Denumire='a''b'.
        ' FirstOrDefault returns Nothing for a missing row, which the detach and delete tests
        ' assert.
        Return Lista.Select("Denumire='" & denumire.Replace("'", "''") & "'").Cast(Of dsFileManagementNew.BazeDateRow).FirstOrDefault
    End Function

    ''' <summary>The row of the database becomes the grid's current and only selected row; Nothing: none.</summary>
    Public Sub Selecteaza(ByVal denumire As String)
        Dim dgv As DataGridView = CType(GetType(FrmSelectDB).GetField("_dgvDB", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Fereastra), DataGridView)
        ' Selection and current cell are cleared first, so passing Nothing leaves no row chosen,
        ' as FaraRandAles_DetasareaSiStergereaCerUnRand needs.
        dgv.ClearSelection()
        dgv.CurrentCell = Nothing
        If denumire Is Nothing Then Return
        For Each r As DataGridViewRow In dgv.Rows
            If CStr(r.Cells("DenumireDataGridViewTextBoxColumn").Value) = denumire Then
                dgv.CurrentCell = r.Cells("DenumireDataGridViewTextBoxColumn")
                r.Selected = True
                Return
            End If
        Next
        ' Reached only when no row matched. Throwing here makes a test fail at the selection
        ' instead of at a later, less clear assertion.
        Throw New InvalidOperationException(denumire & " is not in the list")
    End Sub

    ''' <summary>A database as one that another installation left in the data-files folder: a copy of the new one (493).</summary>
    Public Function BazaInFolder(ByVal denumire As String) As String
        Dim folder As String = FolderBaza(denumire)
        Directory.CreateDirectory(folder)
        ' The copy is a backup of Noua, so this needs the database created during setup. The
        ' result has Noua's structure under the new name.
        utilDB.executeNonQuery("BACKUP DATABASE [" & BazaNoua & "] TO DISK = '" & Path.Combine(folder, denumire & ".mdf") & "'", New SqlConnection(utilDB.serverConnectionString("", 60)))
        File.WriteAllBytes(Path.Combine(folder, denumire & "_log.ldf"), New Byte() {})
        Return folder
    End Function

    Public Function FolderBaza(ByVal denumire As String) As String
        ' Returns the on-disk form of Unitate & "GarneTo-Date\SQLServer\" & denumire. For example,
        ' "Lista" gives <tmp>/selectdb-<guid>/C:/GarneTo-Date/SQLServer/Lista.
        Return Path.Combine(_folderTemp, "C:", "GarneTo-Date", "SQLServer", denumire)
    End Function

    Public Function BazeDePeServer() As List(Of String)
        Dim dt As New DataTable
        utilDB.fillDBServer(New SqlConnection(utilDB.serverConnectionString("", 60)), dt)
        ' Only the DATABASE_NAME column of the filled table is kept, in the order fillDBServer
        ' returns.
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("DATABASE_NAME"))).ToList
    End Function

    Public Function ValoareDin(ByVal bazaDate As String, ByVal sql As String) As Object
        ' Also used for CREATE, UPDATE and DELETE statements, whose scalar result is simply
        ' ignored.
        Return utilDB.executeScalar(sql, New SqlConnection(utilDB.dataBaseConnectionString(bazaDate)))
    End Function

    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        ' The window and the responder go first, so no timer tick touches forms during cleanup.
        If Fereastra IsNot Nothing Then Fereastra.Dispose()
        If Utilizator IsNot Nothing Then Utilizator.Dispose()
        If _folderTemp IsNot Nothing Then
            ' Nothing or either no-value marker from before setup is written back as an empty
            ' string.
            clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date") = If(_locatieVeche Is Nothing OrElse CStr(_locatieVeche) = clsFormatareCheckBox.noValueString OrElse CStr(_locatieVeche) = clsFormatareCheckBox.noRegistryString, "", _locatieVeche)
            Try
                ' Only databases whose .mdf lies under the temporary folder are detached, so the
                ' server releases those files before the folder is deleted. Errors are swallowed
                ' so that cleanup continues.
                For Each baza As String In BazeDePeServer()
                    If File.Exists(Path.Combine(FolderBaza(baza), baza & ".mdf")) Then utilDB.executeNonQuery("sp_detach_db '" & baza.Replace("'", "''") & "'", New SqlConnection(utilDB.serverConnectionString("", 60)))
                Next
            Catch
            End Try
            Try
                Directory.Delete(_folderTemp, True)
            Catch
            End Try
        End If
        ' PATH is restored last, after the window that used the service commands has been
        ' disposed.
        Environment.SetEnvironmentVariable("PATH", _pathVechi)
        MyBase.Dispose()
    End Sub

End Class

''' <summary>
''' Answers the modal windows as a user does: each message with Yes (its text kept in Mesaje), the
''' name window with the next of Raspunsuri (a refused name: the window's message kept, then
''' Cancel), a file window with the next of Raspunsuri, any other window closed by its own Cancel.
''' </summary>
Public Class UtilizatorFereastra
    Implements IDisposable

    Public ReadOnly Mesaje As New List(Of String)
    ''' <summary>
    ''' Name and file windows consume answers in order. A test must queue one answer for each such
    ''' window it expects, or Dequeue throws inside the tick.
    ''' </summary>
    Public ReadOnly Raspunsuri As New Queue(Of String)
    ''' <summary>
    ''' Type names of forms closed with Cancel because no Actiune was set.
    ''' </summary>
    Public ReadOnly FerestreInchise As New List(Of String)
    ''' <summary>What the user does in the other windows; Nothing: closes them.</summary>
    Public Actiune As Action(Of Form)
    ''' <summary>
    ''' Actiune can open a nested modal loop in which the timer ticks again. The set keeps a form
    ''' from being handled a second time while its action is still running.
    ''' </summary>
    Private ReadOnly _inLucru As New HashSet(Of Form)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, including inside ShowDialog loops. That is how
    ''' it answers dialogs opened by the window's methods every 150 ms.
    ''' </summary>
    Private WithEvents _timer As New Timer With {.Interval = 150}

    Public Sub New()
        _timer.Start()
    End Sub

    ''' <summary>
    ''' Depth-first walk that yields each control before its descendants.
    ''' </summary>
    Private Shared Iterator Function Controale(ByVal c As Control) As IEnumerable(Of Control)
        For Each x As Control In c.Controls
            Yield x
            For Each y As Control In Controale(x)
                Yield y
            Next
        Next
    End Function

    Private Sub raspunde() Handles _timer.Tick
        ' The list is copied because answering can close forms, which changes OpenForms during the
        ' loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' The main window is shown without ShowDialog, so it is never modal and never
            ' answered.
            If Not f.Visible OrElse Not f.Modal Then Continue For
            ' Any form with a private msgbox_text field is treated as a message box and closed
            ' with Yes.
            Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Mesaje.Add(CStr(text.GetValue(f)))
                f.DialogResult = DialogResult.Yes
            ElseIf f.GetType().Name = "MessageBoxEroare" Then
                Mesaje.AddRange(f.Controls.Find("RichTextBox1", True).Select(Function(c) c.Text))
                f.Close()
            ElseIf TypeOf f Is msgSchimbaDenumire Then
                Dim m As msgSchimbaDenumire = CType(f, msgSchimbaDenumire)
                ' The window's own button is clicked after the name is set, so its validation runs
                ' just as it would for a typed name.
                m.Denumire = Raspunsuri.Dequeue()
                Controale(f).OfType(Of Button).First(Function(b) b.Name = "btnDa").PerformClick()
                ' When validation refuses the name, DialogResult is not OK. The ErrorProvider text
                ' on txtInput is kept, for example "Trebuie sa introduceti o denumire!" for "  ".
                If m.DialogResult <> DialogResult.OK Then
                    Dim err As ErrorProvider = CType(GetType(msgSchimbaDenumire).GetField("_err", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m), ErrorProvider)
                    Mesaje.Add(err.GetError(Controale(f).First(Function(c) c.Name = "txtInput")))
                    m.DialogResult = DialogResult.Cancel
                End If
            ElseIf f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm" Then
                ' The path goes into the editable combo box, matched by its exact ComboBox type
                ' and DropDown style. The Open or Save button is then matched with its '&'
                ' mnemonic removed.
                Controale(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Raspunsuri.Dequeue()
                Controale(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").PerformClick()
            ElseIf Actiune IsNot Nothing Then
                ' Add returns False when the form is already being handled further up the stack.
                If Not _inLucru.Add(f) Then Continue For
                Try
                    Actiune(f)
                Catch ex As Exception
                    ' A failing action ends as a message and a cancelled dialog, so the test fails
                    ' on its Mesaje checks instead of hanging.
                    Mesaje.Add(ex.ToString)
                    f.DialogResult = DialogResult.Cancel
                Finally
                    _inLucru.Remove(f)
                End Try
            Else
                FerestreInchise.Add(f.GetType().Name)
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped before it is disposed, so no further tick runs.
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

''' <summary>The jobs of the database window, each through the window's own method, on the stand-in.</summary>
Public Class SelectDBTests
    Implements IClassFixture(Of FrmSelectDBFixture)

    Private ReadOnly _fx As FrmSelectDBFixture

    ''' <summary>
    ''' xUnit builds this class again for every test on the shared fixture. Clearing the answers,
    ''' messages and action keeps one test's leftovers out of the next, though databases stay on the
    ''' server.
    ''' </summary>
    Public Sub New(ByVal fx As FrmSelectDBFixture)
        _fx = fx
        _fx.Utilizator.Mesaje.Clear()
        _fx.Utilizator.Raspunsuri.Clear()
        _fx.Utilizator.Actiune = Nothing
    End Sub

    Private Shared Sub Apasa(ByVal f As Form, ByVal handler As String)
        ' Handlers are called with Nothing as sender and empty arguments, as the tests need no
        ' more from them.
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Lista_ArataBazeleServeruluiCuFolderulLor()
        Dim folder As String = _fx.BazaInFolder("Lista")
        ' The refresh makes the window find the database left in the folder.
        _fx.Apeleaza("tsbRefresh_Click", Nothing, EventArgs.Empty)

        ' The database left in the data-files folder is attached and listed with its files in the
        ' standard layout under the folder shown.
        Dim r As dsFileManagementNew.BazeDateRow = _fx.Rand("Lista")
        Assert.NotNull(r)
        Assert.Equal(_fx.Unitate & "GarneTo-Date\SQLServer\Lista\Lista.mdf", r.LocatieFisierMDF)
        Assert.Equal(_fx.Unitate & "GarneTo-Date\SQLServer\Lista\Lista_log.ldf", r.LocatieFisier_logLDF)
        Assert.Equal(_fx.Unitate, r.CaleFolderDB)
        Assert.True(r.FolderValid)
        Assert.Contains(_fx.Unitate & "GarneTo-Date", CType(GetType(FrmSelectDB).GetField("_lblFolderBazeDate", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_fx.Fereastra), Control).Text)
    End Sub

    <Fact>
    Public Sub BazaNoua_DinSablonulGratuit_ConectataSiActualizataLa493()
        Dim r As dsFileManagementNew.BazeDateRow = _fx.Rand(FrmSelectDBFixture.BazaNoua)
        ' On failure, the setup messages joined with " | " show why Noua is missing.
        Assert.True(r IsNot Nothing, String.Join(" | ", _fx.MesajeBazaNoua))
        Assert.True(File.Exists(Path.Combine(_fx.FolderBaza("Noua"), "Noua.mdf")))
        Assert.True(r.FolderValid)
        Assert.True("493" = CStr(_fx.ValoareDin("Noua", "SELECT VersiuneStructura FROM Versiune")), String.Join(" | ", _fx.MesajeBazaNoua))
        ' Without a dongle the upgrade marks the copy as the free kind.
        Assert.Equal("Gratuit", r.TipBaza)
    End Sub

    <Fact>
    Public Sub Cautare_AtaseazaBazaAleasaInFolderulStandard()
        ' A folder outside Unitate, so the window has to bring the chosen file into
        ' FolderBaza("Gasita"). Finally removes it even when an assertion fails.
        Dim altundeva As String = Path.Combine(Path.GetTempPath(), "selectdb-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(altundeva)
        Try
            utilDB.executeNonQuery("BACKUP DATABASE [Noua] TO DISK = '" & Path.Combine(altundeva, "Gasita.mdf") & "'", New SqlConnection(utilDB.serverConnectionString("", 60)))
            File.WriteAllBytes(Path.Combine(altundeva, "Gasita_log.ldf"), New Byte() {})
            ' The answer for the file window that AdaugareBaza opens for the "aleasa" kind.
            _fx.Utilizator.Raspunsuri.Enqueue(Path.Combine(altundeva, "Gasita.mdf"))
            _fx.Apeleaza("AdaugareBaza", _fx.Tip("aleasa"))

            Assert.Contains("Gasita", _fx.BazeDePeServer())
            Assert.True(File.Exists(Path.Combine(_fx.FolderBaza("Gasita"), "Gasita.mdf")))
            Assert.True(_fx.Rand("Gasita").FolderValid)
        Finally
            Directory.Delete(altundeva, True)
        End Try
    End Sub

    <Fact>
    Public Sub Cautare_BazaDinFolderulStandardSeAtaseazaPeLoc()
        Dim folder As String = _fx.BazaInFolder("Regasita")
        ' As Mono's file window answers: the path with '/'.
        _fx.Utilizator.Raspunsuri.Enqueue(Path.Combine(folder, "Regasita.mdf"))
        ' The file already lies in the standard folder, so the window attaches it where it is.
        _fx.Apeleaza("AdaugareBaza", _fx.Tip("aleasa"))

        Assert.Contains("Regasita", _fx.BazeDePeServer())
        Assert.False(File.Exists(Path.Combine(folder, "Regasita1.mdf")), "the file was copied instead of attached in place")
        Assert.True(_fx.Rand("Regasita").FolderValid)
    End Sub

    <Fact>
    Public Sub Detasare_ScoateBazaDePeServerSiLasaFisierele()
        Dim folder As String = _fx.BazaInFolder("Detasata")
        _fx.Apeleaza("tsbRefresh_Click", Nothing, EventArgs.Empty)
        ' Detaching acts on the current row, so the database is selected after the refresh has
        ' listed it.
        _fx.Selecteaza("Detasata")
        _fx.Apeleaza("tsmiDetasareGarneto_Click", Nothing, EventArgs.Empty)

        Assert.DoesNotContain("Detasata", _fx.BazeDePeServer())
        Assert.Null(_fx.Rand("Detasata"))
        Assert.True(File.Exists(Path.Combine(folder, "Detasata.mdf")))
        ' No message reporting a detach error may appear.
        Assert.DoesNotContain(_fx.Utilizator.Mesaje, Function(m) m.StartsWith("Eroare la detasarea"))
    End Sub

    <Fact>
    Public Sub Redenumire_MutaFolderulSiFisiereleSubNumeleNou()
        Dim folder As String = _fx.BazaInFolder("Veche")
        _fx.Apeleaza("tsbRefresh_Click", Nothing, EventArgs.Empty)
        _fx.Selecteaza("Veche")
        ' The new name answers the name window opened by the rename.
        _fx.Utilizator.Raspunsuri.Enqueue("Redenumita")
        _fx.Apeleaza("tsbRedenumire_Click", Nothing, EventArgs.Empty)

        Assert.DoesNotContain("Veche", _fx.BazeDePeServer())
        ' The old folder must be gone, since the files move under the new name.
        Assert.False(Directory.Exists(folder))
        Dim r As dsFileManagementNew.BazeDateRow = _fx.Rand("Redenumita")
        Assert.NotNull(r)
        Assert.Equal(_fx.Unitate & "GarneTo-Date\SQLServer\Redenumita\Redenumita.mdf", r.LocatieFisierMDF)
        Assert.True(r.FolderValid)
    End Sub

    <Fact>
    Public Sub Descriere_SeScrieInBazaSiApareInLista()
        _fx.Selecteaza(FrmSelectDBFixture.BazaNoua)
        ' The value contains single quotes, so quoting is exercised both in the database write and
        ' in the listed row.
        _fx.Utilizator.Raspunsuri.Enqueue("Baza lui 'Ion'")
        _fx.Apeleaza("tsbDescriere_Click", Nothing, EventArgs.Empty)

        Assert.Equal("Baza lui 'Ion'", CStr(_fx.ValoareDin("Noua", "SELECT Descriere FROM Versiune")))
        Assert.Equal("Baza lui 'Ion'", _fx.Rand(FrmSelectDBFixture.BazaNoua).Descriere)
    End Sub

    <Fact>
    Public Sub Stergere_ScoateBazaSiIiStergeFolderul()
        Dim folder As String = _fx.BazaInFolder("DeSters")
        _fx.Apeleaza("tsbRefresh_Click", Nothing, EventArgs.Empty)
        _fx.Selecteaza("DeSters")
        _fx.Apeleaza("tsbStergereDB_Click", Nothing, EventArgs.Empty)

        Assert.DoesNotContain("DeSters", _fx.BazeDePeServer())
        Assert.False(Directory.Exists(folder))
        Assert.Null(_fx.Rand("DeSters"))
    End Sub

    <Fact>
    Public Sub Compactare_CurataBazaSiRaspundeCuSucces()
        ' A table named with the window's temporary-resource prefix plus "_x", for the compaction
        ' to clean up.
        _fx.ValoareDin("Noua", "CREATE TABLE [" & FrmSelectDB.denumTabelResursaTMP & "_x] (a int)")
        _fx.Selecteaza(FrmSelectDBFixture.BazaNoua)
        _fx.Apeleaza("tsbCompactare_Click", Nothing, EventArgs.Empty)

        Assert.Contains("Compactare terminata cu succes!", _fx.Utilizator.Mesaje)
        ' The options window was cancelled by the responder, and compaction still reports success.
        Assert.Contains("frmOptiuniCompactare", _fx.Utilizator.FerestreInchise)
        ' cleanup drops the temporary resource tables left by the price windows.
        Assert.Equal(0, CInt(_fx.ValoareDin("Noua", "SELECT COUNT(*) FROM sys.tables WHERE name = '" & FrmSelectDB.denumTabelResursaTMP & "_x'")))
    End Sub

    <Fact>
    Public Sub SalvareSiRestaurare_ReaducBazaLaStareaSalvata()
        ' The description is "inainte" at backup time and "dupa" after, so the restore must bring
        ' back "inainte".
        _fx.ValoareDin("Noua", "UPDATE Versiune SET Descriere = 'inainte'")
        _fx.Selecteaza(FrmSelectDBFixture.BazaNoua)
        _fx.Apeleaza("tsbtnSalvare_Click", Nothing, EventArgs.Empty)

        ' Assert.Single also requires that no .isbak is left from another test. This test deletes
        ' its own file at the end, and CautareSalvare moves its file away.
        Dim salvari As String() = Directory.GetFiles(_fx.FolderBaza("Noua"), "*.isbak")
        Assert.Single(salvari)
        ' The backup appears as a list row flagged Salvare. Its name is padded, hence Trim.
        Dim rand As dsFileManagementNew.BazeDateRow = _fx.Lista.Cast(Of dsFileManagementNew.BazeDateRow).Single(Function(r) r.Salvare)
        Assert.Equal(Path.GetFileName(salvari(0)), rand.Denumire.Trim)

        _fx.ValoareDin("Noua", "UPDATE Versiune SET Descriere = 'dupa'")
        ' The backup's row is selected, not the database's row.
        _fx.Selecteaza(rand.Denumire)
        _fx.Apeleaza("tsbtnRestaurare_Click", Nothing, EventArgs.Empty)

        Assert.Equal("inainte", CStr(_fx.ValoareDin("Noua", "SELECT Descriere FROM Versiune")))
        ' The archive stays; the backup it held is removed.
        Assert.True(File.Exists(salvari(0)))
        Assert.Empty(Directory.GetFiles(_fx.FolderBaza("Noua"), "*.bak"))
        ' Removed so later backups in the same folder are counted alone.
        File.Delete(salvari(0))
    End Sub

    <Fact>
    Public Sub SalvareAutomata_FereastraArataControaleleSiPastreazaOSalvareSaptamanala()
        ' Existing schedules are removed so exactly one row is expected afterwards.
        _fx.ValoareDin("Noua", "DELETE FROM SalvareAutomataBazaDate")
        _fx.Selecteaza(FrmSelectDBFixture.BazaNoua)
        ' deschisa limits handling of the configuration window to one pass. Its form stays open
        ' across many ticks.
        Dim deschisa As Boolean = False
        Dim texte As String = Nothing
        Dim grila As Drawing.Rectangle, buton As Drawing.Rectangle, dialog As Drawing.Size
        _fx.Utilizator.Actiune = Sub(f)
                                     Select Case f.GetType().Name
                                         Case "frmConfigurareBackupAutomatServiciu"
                                             ' once the window has read the saved settings (its timer after Load); the
                                             ' clicks run from the window's own queue, where its dialog can open
                                             If deschisa OrElse f.GetType().GetField("_dtSalvari", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f) Is Nothing Then Return
                                             deschisa = True
                                             Dim dgv As Control = f.Controls.Find("dgvConfigurareBackup", True)(0)
                                             texte = f.Text & "|" & f.Controls.Find("btnOK", True)(0).Text & "|" & f.Controls.Find("btnCancel", True)(0).Text & "|" & _
                                                     String.Join("/", dgv.ContextMenuStrip.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                                             grila = dgv.Bounds
                                             buton = f.Controls.Find("btnOK", True)(0).Bounds
                                             ' BeginInvoke posts the clicks to the message queue,
                                             ' so this tick returns first. The schedule dialog
                                             ' then opens from the window's loop, where the next
                                             ' tick's Actiune fills it.
                                             f.BeginInvoke(New Action(Sub()
                                                                          Apasa(f, "tsmiAdaugareNou_Click")
                                                                          Apasa(f, "btnOK_Click")
                                                                      End Sub))
                                         Case "frmAdaugareModificareBackupAutomat"
                                             ' weekly, on Monday and Thursday
                                             dialog = f.Size
                                             CType(f.Controls.Find("cmbTipSalvare", True)(0), ComboBox).SelectedIndex = 3
                                             CType(f.Controls.Find("chkLuni", True)(0), CheckBox).Checked = True
                                             CType(f.Controls.Find("chkJoi", True)(0), CheckBox).Checked = True
                                             Apasa(f, "btnOK_Click")
                                     End Select
                                 End Sub
        ' Its "Salvare Automata" button stands in the window's toolbar and is pressed.
        Dim salvareAutomata As ToolStripItem = membru(Of ToolStripItem)(_fx.Fereastra, "tsbtnConfigurareSalvareAutomataServiciu")
        ' Main placement means the button shows on the toolbar itself, not in its overflow menu.
        Assert.Equal(ToolStripItemPlacement.Main, salvareAutomata.Placement)
        ' PerformClick opens the configuration window modally, and the responder drives it through
        ' Actiune.
        salvareAutomata.PerformClick()

        ' An empty list means no message box and no exception from either action.
        Assert.Empty(_fx.Utilizator.Mesaje)
        Assert.Equal("Salvare automata|OK|Cancel|Adaugare/Editare/Stergere", texte)
        ' The grid fills the top of the window and the buttons stand below it.
        Assert.True(grila.Height > 200 AndAlso grila.Width > 400, grila.ToString)
        Assert.True(buton.Top > grila.Bottom, buton.ToString)
        ' The schedule dialog opens at its size (at least its MinimumSize, 500 wide).
        Assert.True(dialog.Width >= 500, dialog.ToString)
        Assert.Equal(1, CInt(_fx.ValoareDin("Noua", "SELECT COUNT(*) FROM SalvareAutomataBazaDate")))
        ' Both sides are widened to Long, so the enum and the database integer compare by value.
        Assert.Equal(CLng(GarneTo.ConstanteBackupAutomat.tipSalvare.RegulatZilnic_SelectieLuniPanaDuminica), CLng(_fx.ValoareDin("Noua", "SELECT TipPornire FROM SalvareAutomataBazaDate")))
        Assert.Equal("14", CStr(_fx.ValoareDin("Noua", "SELECT ZileSelectateSalvare FROM SalvareAutomataBazaDate")))
    End Sub

    <Fact>
    Public Sub CautareSalvare_DevineBazaNouaInFolderulStandard()
        _fx.Selecteaza(FrmSelectDBFixture.BazaNoua)
        _fx.Apeleaza("tsbtnSalvare_Click", Nothing, EventArgs.Empty)
        ' Single holds because the backup test deleted its own file. The file is moved out of the
        ' standard folder, so loading it must create a new database there.
        Dim salvare As String = Directory.GetFiles(_fx.FolderBaza("Noua"), "*.isbak").Single
        Dim altundeva As String = Path.Combine(Path.GetTempPath(), "selectdb-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(altundeva)
        Try
            File.Move(salvare, Path.Combine(altundeva, "DinSalvare.isbak"))
            _fx.Utilizator.Raspunsuri.Enqueue(Path.Combine(altundeva, "DinSalvare.isbak"))
            _fx.Apeleaza("AdaugareBaza", _fx.Tip("aleasa"))

            ' (Mono sets no access rights on the folders the window makes: createSubDirectories says so.)
            Assert.Empty(_fx.Utilizator.Mesaje.Where(Function(m) Not m.StartsWith("Nu se pot seta drepturile")))
            Assert.Contains("DinSalvare", _fx.BazeDePeServer())
            Assert.True(_fx.Rand("DinSalvare").FolderValid)
            Assert.Equal("493", CStr(_fx.ValoareDin("DinSalvare", "SELECT VersiuneStructura FROM Versiune")))
        Finally
            Directory.Delete(altundeva, True)
        End Try
    End Sub

    <Fact>
    Public Sub Copiere_FaceADouaBazaCuProiectulAlesInFolderulStandard()
        ' Two projects in the connected database, added as the investments window adds them.
        Dim colectie As Long = CLng(_fx.ValoareDin("Noua", "SELECT MIN(codStructura) FROM Structura WHERE codParinte=0 AND Nivel=1 AND codStructura NOT IN (3, 5, 12, 13, 50, 51, 52)"))
        Dim proiecte As New List(Of Long)
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString("Noua"))
            cn.Open()
            ' Both projects are added in one transaction and committed together.
            Dim tr As SqlTransaction = cn.BeginTransaction
            For Each nume As String In {"Pastrat", "Lasat"}
                ' AddStructuraNoua returns each new code, so proiecte(0) is "Pastrat" and
                ' proiecte(1) is "Lasat".
                proiecte.Add(UtilInv.AddStructuraNoua(colectie, enum_NivelStructuri.Investitie, nume, False, cn, tr, enum_tipuriColectii.Colectia_de_obiecte, True, Today))
            Next
            tr.Commit()
        End Using
        ' The copy is made from the connected database: the user connects, logging in with the account the upgrade makes,
        ' then ticks the first project in the tree and names the copy.
        _fx.Utilizator.Actiune = Sub(f)
                                     Select Case f.GetType().Name
                                         Case "frmLoginApp"
                                             f.Controls.Find("tbUser", True)(0).Text = "admin"
                                             f.Controls.Find("tbParola", True)(0).Text = "admin"
                                             Apasa(f, "btnOK_Click")
                                         Case "frmTreeCuCheck"
                                             ' The tree may still be empty on early ticks.
                                             ' Returning lets a later tick check the project once
                                             ' rows exist.
                                             If CType(f, frmTreeCuCheck).DateTree.Rows.Count = 0 Then Return
                                             Dim arbore As Investitii_DataSourceTreeview = CType(f.GetType().GetProperty("trvInvestitii", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f, Nothing), Investitii_DataSourceTreeview)
                                             arbore.getNod(proiecte(0)).Checked = True
                                             Apasa(f, "btnOk_Click")
                                         Case "frmEditNod"
                                             CType(f, frmEditNod).Denumire = "Copie"
                                             Apasa(f, "btnOK_Click")
                                     End Select
                                 End Sub
        Dim conectare As PropertyInfo = GetType(FrmSelectDB).GetProperty("conectareBazaDate", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' conectareBazaDate takes the database name and False as index arguments. Setting it True
        ' connects, and the Finally block sets it False to disconnect even if the copy fails.
        conectare.SetValue(_fx.Fereastra, True, New Object() {FrmSelectDBFixture.BazaNoua, False})
        Try
            ' (Mono sets no access rights on the folders: fillDBFromServer's share says so.)
            Assert.Equal({"Conectare cu succes"}, _fx.Utilizator.Mesaje.Where(Function(m) Not m.StartsWith("Nu se pot seta drepturile")))
            _fx.Utilizator.Mesaje.Clear()
            _fx.Selecteaza(FrmSelectDBFixture.BazaNoua)
            _fx.Apeleaza("tsbCopiere_Click", Nothing, EventArgs.Empty)
        Finally
            conectare.SetValue(_fx.Fereastra, False, New Object() {FrmSelectDBFixture.BazaNoua, False})
        End Try

        ' Only the success message may remain once the access-rights notices are filtered out.
        Assert.Equal({"Copiere terminata cu succes"}, _fx.Utilizator.Mesaje.Where(Function(m) Not m.StartsWith("Nu se pot seta drepturile")))
        Dim r As dsFileManagementNew.BazeDateRow = _fx.Rand("Copie")
        Assert.NotNull(r)
        Assert.Equal(_fx.Unitate & "GarneTo-Date\SQLServer\Copie\Copie.mdf", r.LocatieFisierMDF)
        Assert.True(r.FolderValid)
        ' The copy keeps the chosen project, not the other, and the source keeps both.
        Dim ceProiecte As String = "SELECT MIN(Denumire) + '/' + CAST(COUNT(*) AS varchar) FROM Structura WHERE codStructura IN (" & String.Join(",", proiecte) & ")"
        Assert.Equal("Pastrat/1", CStr(_fx.ValoareDin("Copie", ceProiecte)))
        Assert.Equal("Lasat/2", CStr(_fx.ValoareDin("Noua", ceProiecte)))
        Assert.Equal("493", CStr(_fx.ValoareDin("Copie", "SELECT VersiuneStructura FROM Versiune")))
    End Sub

    <Fact>
    Public Sub FaraRandAles_DetasareaSiStergereaCerUnRand()
        ' Nothing leaves the grid without a current or selected row.
        _fx.Selecteaza(Nothing)
        _fx.Apeleaza("tsmiDetasareGarneto_Click", Nothing, EventArgs.Empty)
        _fx.Apeleaza("tsbStergereDB_Click", Nothing, EventArgs.Empty)

        ' The messages come in call order: the detach refusal first, then the delete refusal.
        Assert.Equal({"Pozitionati-va pe o baza de date pentru a putea efectua salvarea",
                      "Selectati cel putin o baza de date pentru a o putea sterge."}, _fx.Utilizator.Mesaje)
    End Sub

    <Fact>
    Public Sub BazaNouaFaraDenumire_FereastraCereDenumireaSiNuFaceNimic()
        ' The list is captured before the attempt. Equal compares both lists item by item and in
        ' order.
        Dim inainte As List(Of String) = _fx.BazeDePeServer()
        ' A name of spaces only, which the name window refuses.
        _fx.Utilizator.Raspunsuri.Enqueue("  ")
        _fx.Apeleaza("AdaugareBaza", _fx.Tip("ISCP"))

        Assert.Equal({"Trebuie sa introduceti o denumire!"}, _fx.Utilizator.Mesaje)
        Assert.Equal(inainte, _fx.BazeDePeServer())
    End Sub

End Class

''' <summary>
''' The database window when the start gives the stand-in another port than 1433: the server name
''' is "machine,port", and the window still takes it for this machine.
''' </summary>
Public Class FrmSelectDBAltPortFixture
    Inherits FrmSelectDBFixture

    Public Sub New()
        ' Port 0 asks for a free port, so the server name is written as "machine,port".
        MyBase.New(0)
    End Sub
End Class

Public Class SelectDBAltPortTests
    Implements IClassFixture(Of FrmSelectDBAltPortFixture)

    Private ReadOnly _fx As FrmSelectDBAltPortFixture

    Public Sub New(ByVal fx As FrmSelectDBAltPortFixture)
        _fx = fx
    End Sub

    <Fact>
    Public Sub PeAltPort_ListaArataFolderulSiBazaNouaSeFace()
        ' Guards that the server name really carries a port.
        Assert.NotEqual(1433, _fx.Port)
        Dim r As dsFileManagementNew.BazeDateRow = _fx.Rand(FrmSelectDBFixture.BazaNoua)
        Assert.True(r IsNot Nothing, String.Join(" | ", _fx.MesajeBazaNoua))
        Assert.True(r.FolderValid)
        Assert.Equal(_fx.Unitate, r.CaleFolderDB)
        Assert.Contains(_fx.Unitate & "GarneTo-Date", CType(GetType(FrmSelectDB).GetField("_lblFolderBazeDate", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_fx.Fereastra), Control).Text)
    End Sub

    <Fact>
    Public Sub PeAltPort_BazaConectataStearsa_PornireaUrmatoareListeazaBazeleServerului()
        ' Server path before the delete, compared afterwards to show the port survives.
        Dim server As String = utilDB.caleServer(False)
        _fx.BazaInFolder("Conectata")
        _fx.Apeleaza("tsbRefresh_Click", Nothing, EventArgs.Empty)
        ' Conectata is marked as the connected database, so deleting it must reset
        ' denumireBazaDate to unableOpenDBCNN.
        utilDB.denumireBazaDate = "Conectata"
        _fx.Selecteaza("Conectata")
        _fx.Apeleaza("tsbStergereDB_Click", Nothing, EventArgs.Empty)

        ' The next start asks for the database first: it is gone, and the server keeps its port.
        Assert.Equal(utilDB.unableOpenDBCNN, utilDB.denumireBazaDate)
        Assert.Equal(server, utilDB.caleServer(False))
        ' The window's start (its timer) lists the server's databases.
        _fx.Apeleaza("Timer1_Tick", Nothing, EventArgs.Empty)
        Assert.NotNull(_fx.Rand(FrmSelectDBFixture.BazaNoua))
    End Sub
End Class
