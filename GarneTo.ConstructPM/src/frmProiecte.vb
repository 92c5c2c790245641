Imports System.IO
Imports System.Data.OleDb
Imports GarneTo.ErrorReporting
Imports GarneTo.PMDatasets
Imports GarneTo.PMDatasets.pmDataSetTableAdapters
Imports GarneTo.FormatareControale

''' <summary>
''' Dialog over the collection folders under cale. Each project is a .mdb file inside a collection,
''' addressed as cale\collection\name, where name comes from the list item text.
''' </summary>
Public Class frmProiecte
    Private lvwColumnSorter As ListViewColumnSorter
    Private operatieClipboard As String

    ''' <summary>
    ''' Root of all collections, shared by every instance of the form. Paths are built as cale &amp;
    ''' "\" &amp; collection &amp; "\" &amp; name.
    ''' </summary>
    Public Shared cale As String = clsFormatareCombo.getFolderParinteBazeDeDate(clsDrepturiAplicatie.drepturiAplicatie.ConstructPM) + "GarneTo-Date\" + "PM"
    ''' <summary>
    ''' Full .mdb paths of projects opened from this dialog, used to refuse opening the same path
    ''' twice.
    ''' </summary>
    Public Shared _listaProiecte As New ArrayList()

    Public Sub New(ByRef parinte As frmPrincipal)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Create an instance of a ListView column sorter and assign it 
        ' to the ListView control.
        lvwColumnSorter = New ListViewColumnSorter()
        ' From here on, sorting and Sort() go through lvwColumnSorter.
        Me.lvwProiecte.ListViewItemSorter = lvwColumnSorter
        operatieClipboard = ""
        _parinte = parinte
        tbCale.Text = Me.CaleBazaDeDatePM
    End Sub


    Private _tip As Integer
    Private _parinte As frmPrincipal
    Private forced As Boolean = False
    ' Calea catre ultimul proiect deschis

    Public Shared caleFis As String

    Public Shared Property CaleBazaDeDatePM() As String
        Get
            Return cale
        End Get
        Set(ByVal value As String)
            cale = value
        End Set
    End Property

    Private Sub ProiectNou()
        Dim _continut As New PMClase.InputBox("Proiect nou...", "Denumire proiect", Nothing, "text", 190, False)

        If _continut.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim sNumeProiNou As String = Application.StartupPath + "\pm.mdb"

            Dim comd As OleDbCommand
            Dim cnn As OleDbConnection

            ' Copiem proiectul 'baza' din directorul aplicatiei in directorul cu Proiecte
            PMClase.Fisier.CopiereFisier(sNumeProiNou, cale + _
                            "\" + cmbColectii.Text + _
                            "\" + CType(_continut.Value, String) + ".mdb", True)

            ' UPDATE - proiectul copiat va avea in tabela Proiect denumireProiect si versiune
            cnn = New OleDbConnection(PMClase.DBUtils.ConnectionStringFromFile(cale + "\" + _
                                              cmbColectii.Text + "\" + CType(_continut.Value, String) + ".mdb"))
            cnn.Open()

            ' comanda SQL
            comd = New OleDbCommand("INSERT INTO Proiect (denumireProiect, versiune, tip, zileLucratoare, tinContDIDS, dataCalendar, numarOreStandard, dataInceput) Values (?, '268','PM', '1-8-2-8-3-8-4-8-5-8', 'DI', now(), 8, date())", cnn)
            ' OleDb binds "?" placeholders by position, so the parameter name is only a label. A
            ' Nothing value is sent as an empty name.
            comd.Parameters.AddWithValue("@denumireProiect", If(CType(_continut.Value, String), String.Empty))
            comd.ExecuteNonQuery()
            cnn.Close()
            ' Reloads the project list so the new file appears.
            cmbColectii_SelectedIndexChanged(New Object, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' caleImport is the project path without ".mdb". The original is renamed to a temp file and a
    ''' fresh template takes its name. A copy of the template in the per-user data folder is
    ''' upgraded and filled by the import window from the temp file. Cancel puts the original back;
    ''' OK copies the result over it and opens it.
    ''' </summary>
    Private Sub ImportaPM(ByVal caleImport As String)

        Dim caleBDoriginal As String
        ' Example: caleImport "D:\Date\PM\Main\Vechi" gives the temp file
        ' "D:\Date\PM\Main\Vechitmp.mdb".
        Dim caleBDtemp As String = caleImport + "tmp.mdb"
        Try
            IO.File.Move(caleImport + ".mdb", caleBDtemp)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Eroare")
            Exit Sub
        End Try

        ' Pentru a importa datele o sa generez o baza de date cu activitati.
        ' Aplicatia s-a complicat, dar asta e.
        PMClase.Fisier.CopiereFisier(Application.StartupPath + "\pm.mdb", caleImport + ".mdb", True)

        ' Preluam calea completa catre directorul cu date pentru utilizatorul logat si
        ' completam numele proiectului selectat
        caleBDoriginal = PMClase.Fisier.ReturnCaleDBAplicationData()
        Dim s() As String
        s = caleImport.Split("\"c)
        ' Example: "D:\Date\PM\Main\Vechi" splits into segments ending in "Vechi", so the copy
        ' becomes <data folder>\Vechi.mdb.
        caleBDoriginal = caleBDoriginal + "\" + s(s.Length - 1) + ".mdb"

        ' Pun baza de date originala pe disc, in AppData-ul programului
        PMClase.Fisier.CopiereFisier(caleImport + ".mdb", caleBDoriginal, False)

        PMClase.DBUtils.ConnStringFromFile(caleBDoriginal)

        ' Citeste versiunea
        Dim ver As String = GetVersiuneProiect(caleBDoriginal)

        ' Daca versiunea e veche update baza de date
        If ver <> "268" Then
            If ver = "" Then
                MsgBox("Nu am putut determina versiunea proiectului dumneavoastra! " + vbNewLine + "Va rugam contactati departamentul tehnic la telefon 0200-555000", MsgBoxStyle.OkOnly, "Eroare")
                Exit Sub
            Else
                ' Apeleaza metoda de update, care va face update -> 268
                If UpdateVariantaPM.UpdateVarianta.DoUpdate(ver, PMClase.DBUtils.ConnectionStringFromFile(caleBDoriginal), "268") = False Then
                    MsgBox("Proiectul dumneavoastra nu a putut fi updatat la versiunea curenta!" + vbNewLine + "Va rugam contactati departamentul tehnic la telefon 0200-555000")
                    Exit Sub
                End If
            End If
        End If

        ' Apelam fereastra de import activitati
        Dim frmImp As New PMImport.frmImportActivitati(caleBDoriginal, caleBDtemp)
        ' The import window reads activities from caleBDtemp (the renamed original) and writes
        ' them into caleBDoriginal.
        frmImp.ShowDialog()

        ' Daca operatiunea e cancel, sterg baza de date nou creata
        If frmImp.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' Sterg fisierul bd nou creat
            frmImp.Dispose()
            ' Order matters: the new file is removed first so the original can take its name
            ' again, and only then is the temp copy dropped.
            PMClase.Fisier.StergereFisier(caleImport + ".mdb")

            ' Pun la loc baza originala
            PMClase.Fisier.CopiereFisier(caleBDtemp, caleImport + ".mdb", False)
            PMClase.Fisier.StergereFisier(caleBDtemp)

            ' Ies din FUNCTIUNE
            Return
        End If

        ' Altfel, creez fereastra de activitati in care importez
        PMClase.Fisier.StergereFisier(caleBDtemp)

        ' Pun baza de date din APP_DATA inapoi in directorul original
        PMClase.Fisier.CopiereFisier(caleBDoriginal, caleImport + ".mdb", False)

        ' Initializez fereastra de activitati
        Dim frmAct As New frmActivitati(caleImport + ".mdb", _parinte)
        frmAct.MdiParent = frmPrincipal.getUniqueInstance.main
        frmAct.Setari = _parinte.Setari
        frmAct.OpenProject(caleImport + ".mdb")
        frmAct.Show()
        Me.Close()
    End Sub

    Private Sub CopySelectedProjectsToClipboard()
        If lvwProiecte.SelectedItems.Count > 0 Then
            ' Gaseste daca exista proiecte selectate
            Dim fileList As New List(Of String)  ' Lista pentru a copia cai catre fisiere
            Dim item As ListViewItem
            For Each item In lvwProiecte.SelectedItems
                fileList.Add(cale & "\" & cmbColectii.Text & "\" & item.Text)
            Next
            ' Adaugam in Clipboard
            Windows.Forms.Clipboard.SetData("System.Collections.Generic.List", fileList)
            ' Whether the clipboard holds a copy or a cut is kept only in this form's field. A new
            ' instance of the form starts with "", and Paste does nothing until Copy or Cut is
            ' used again.
            operatieClipboard = "Copy"
        End If
    End Sub

    Private Sub PasteProjectsFromClipboard()

        ' Se efectueaza Paste doar daca exista date valide
        ' in Clipboard. Altfel nu
        If operatieClipboard <> "" Then

            Dim data As IDataObject
            data = Clipboard.GetDataObject()

            ' Date valide
            If data.GetDataPresent("System.Collections.Generic.List") Then

                ' Preluam locatia de unde vin fisierele
                Dim fileList As Generic.List(Of String)
                fileList = CType(data.GetData("System.Collections.Generic.List", False), Generic.List(Of String))

                ' Daca eu aplic cut pe acelasi folder efectul e inutil,
                ' iar daca aplic copy actul e imposibil.
                ' Deci se pune conditia de a copia pe alt director
                If fileList.Count > 0 Then
                    ' Pasting into the collection the files came from is refused. Copy would
                    ' target the same file, and Cut would move it onto itself. Only the first
                    ' entry is tested because Copy and Cut build every entry from the same
                    ' collection.
                    If fileList(0).IndexOf(cale & "\" & cmbColectii.Text) >= 0 Then
                        MsgBox("Sunteti in aceeasi colectie!")
                        Exit Sub
                    End If
                End If

                ' Operam pe intreaga colectie
                For Each fisier As String In fileList
                    ' List entries carry no extension, so ".mdb" is added here.
                    Dim sourceFile As New FileInfo(fisier + ".mdb")

                    ' Se verifica daca exista fisierul in directorul destinatie
                    Dim destinationFile As String = cale & "\" & cmbColectii.Text & "\" & _
                                                    fisier.Substring(fisier.LastIndexOf("\") + 1) + ".mdb"

                    If File.Exists(destinationFile) Then
                        ' Daca exista, avertizam ca va fi suprascris
                        ' Daca utilizatorul refuza, se trece la urmatorul
                        If MsgBox("Proiectul exista deja in colectia destinatie! Suprascrieti?", MsgBoxStyle.YesNo, "Atentie...") = MsgBoxResult.No Then
                            Continue For
                        End If

                        ' Se verifica daca e read-only
                        Dim existingFile As New FileInfo(destinationFile)
                        If existingFile.Attributes = FileAttributes.ReadOnly Then
                            If MsgBox("Proiectul din colectia destinatie este read-only! Suprascrieti?", MsgBoxStyle.YesNo, "Atentie...") = MsgBoxResult.No Then
                                Continue For
                            End If
                            ' File.Delete throws UnauthorizedAccessException on a read-only file,
                            ' so the flag is cleared first and the other attribute bits are kept.
                            existingFile.Attributes = existingFile.Attributes And Not FileAttributes.ReadOnly
                        End If

                        ' Se sterge fisierul deja existent
                        Try
                            ' FileInfo.MoveTo in .NET Framework 4.5 cannot overwrite an existing
                            ' file, so the old destination must be deleted before the Cut branch
                            ' moves the source there.
                            File.Delete(destinationFile)
                        Catch excep As Exception
                            MessageBoxEroare.Show(System.Windows.Forms.MessageBoxButtons.OK, True, True, "Export esuat!", "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", excep)
                            MsgBox(excep.ToString())
                        End Try
                    End If

                    ' Se face operatiunea in functie de actiune
                    Select Case operatieClipboard

                        Case "Copy"
                            Try
                                ' Se copiaza fisierul
                                sourceFile.CopyTo(destinationFile, True)
                            Catch excep As Exception
                                MessageBoxEroare.Show(System.Windows.Forms.MessageBoxButtons.OK, True, True, "Export esuat!", "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", excep)
                                MsgBox(excep.ToString())
                            End Try

                        Case "Cut"
                            ' Daca proiectul este read-only atunci ii retragem permisiunile ro
                            If sourceFile.Attributes = FileAttributes.ReadOnly Then
                                ' The source disappears after the move, so a read-only source
                                ' needs explicit consent.
                                If MsgBox("Proiectul sursa este read-only! Il stergeti?", MsgBoxStyle.YesNo, "Atentie...") = MsgBoxResult.No Then
                                    Continue For
                                End If
                                sourceFile.Attributes = sourceFile.Attributes And Not FileAttributes.ReadOnly
                            End If

                            Try
                                ' Pentru cut se muta fisierul
                                sourceFile.MoveTo(destinationFile)
                            Catch excep As Exception
                                MessageBoxEroare.Show(System.Windows.Forms.MessageBoxButtons.OK, True, True, "Export esuat!", "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", excep)
                                MsgBox(excep.ToString())
                            End Try

                    End Select
                Next

                ' Se reincarca proiectele cu modificarile facute
                cmbColectii_SelectedIndexChanged(New Object, New EventArgs)

            Else ' Clipboardul nu cuprinde date compatibile

                ' This is reached when this form copied or cut projects but the clipboard was
                ' replaced since.
                MsgBox("Datele din clipboard nu sunt compatibile!")
                Exit Sub

            End If
        End If

    End Sub

    Private Sub CutSelectedProjectsToClipboard()
        If lvwProiecte.SelectedItems.Count > 0 Then
            ' Gaseste daca exista proiecte selectate
            Dim fileList As New List(Of String)  ' Lista pentru a copia cai catre fisiere
            Dim item As ListViewItem
            For Each item In lvwProiecte.SelectedItems
                fileList.Add(cale & "\" & cmbColectii.Text & "\" & item.Text)
            Next
            ' Adaugam in Clipboard
            System.Windows.Forms.Clipboard.SetData("System.Collections.Generic.List", fileList)
            operatieClipboard = "Cut"
        End If
    End Sub

    Private Sub DeleteSelectedProjects()
        If lvwProiecte.SelectedItems.Count > 0 Then
            ' Gaseste daca exista proiecte selectate
            Dim item As ListViewItem
            For Each item In lvwProiecte.SelectedItems
                Dim sFile As String = cale & "\" & cmbColectii.Text & _
                                "\" & item.Text & ".mdb"
                ' Retinem fisierul la acest pas
                Dim destroyFile As New FileInfo(sFile)

                ' Verificam daca e read-only - daca da, intreb ...
                If destroyFile.Attributes = FileAttributes.ReadOnly Then
                    If MsgBox("Proiectul '" & item.Text & "' este read-only! Stergeti?" _
                              , MsgBoxStyle.YesNo _
                              , "Atentie...") = MsgBoxResult.No Then
                        Continue For
                    End If
                    ' Daca totusi vrea sa stearga fisierul,
                    ' eliminam proprietatea de read-only
                    ' utilizand bitwise operator And Not
                    destroyFile.Attributes = destroyFile.Attributes And _
                                             Not FileAttributes.ReadOnly
                End If
                Try
                    ' Stergem (in sfarsit) fisierul
                    File.Delete(sFile)
                Catch excep As Exception
                    MessageBoxEroare.Show(System.Windows.Forms.MessageBoxButtons.OK, True, True, "Export esuat!", "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", excep)
                    MsgBox(excep.ToString())
                End Try
            Next
            ' Refresh view
            cmbColectii_SelectedIndexChanged(New Object, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Determina versiunea bazei de date
    ''' </summary>
    ''' <param name="cale">Calea catre baza de date</param>
    ''' <returns>Returneaza versiunea sau "" daca nu poate determina versiunea</returns>
    ''' <remarks>Pentru a determina versiunea cauta, mai intai, tabela Versiune, iar
    ''' daca nu o gaseste citeste, in continuare, din tabela Proiect coloana versiune
    ''' 'v' mica</remarks>
    Private Function GetVersiuneProiect(ByVal cale As String) As String
        Dim versiuneProiect As String = ""
        Dim cnn As OleDbConnection = PMClase.DBUtils.ConnectionFromFile(cale)
        ' Open is outside the Try, so a file that cannot be opened raises to the caller instead of
        ' returning "".
        cnn.Open()
        Try
            Dim cmd As OleDbCommand = New OleDbCommand("", cnn)
            Try
                cmd.CommandText = "SELECT Versiune FROM Versiune"
                versiuneProiect = CStr(cmd.ExecuteScalar())
            Catch
                ' Daca nu exista tabela Versiune
                ' citeste coloana versiune (v mica) din tabela Proiect
                ' a bazei de date
                cmd.CommandText = "SELECT versiune FROM Proiect"
                ' A null in Versiune also ends up here, because CStr of DBNull throws. An empty
                ' table gives Nothing, which VB compares equal to "", so callers treat it as an
                ' unknown version.
                versiuneProiect = CStr(cmd.ExecuteScalar())
            End Try
        Catch ex As Exception ' Nu am restrictionat eroarea la invalid
            ' file format, pentru ca oricare ar fi eroarea,
            ' versiunea bazei e necunoscuta, deci return string vid
            Return ""
        Finally
            cnn.Close()
        End Try
        Return versiuneProiect
    End Function

    Public Sub IncarcaColectii()
        ' The folders go under the drive that holds GarneTo-Date\PM: the folder before GarneTo-Date
        ' (its root on Windows; here a folder stands for the drive, and the root is "/").
        clsFormatareCombo.createPmDirectories(cale.Remove(cale.LastIndexOf(clsFormatareCombo._NumeFolderGarnetoDate)))
        cmbColectii.Items.Clear()

        ' Se afiseaza doar directoarele de colectii si nu cele
        ' de rapoarte sau salvari
        Dim s As String
        For Each s In My.Computer.FileSystem.GetDirectories(cale)
            ' Report and backup folders sit beside the collections and are not collections
            ' themselves.
            If Not (s.EndsWith("Rapoarte executie") Or _
                    s.EndsWith("Salvari")) Then
                ' Keeps only the folder name: "D:\Date\PM\Main" becomes "Main" (Mono lists it as ".../PM/Main").
                cmbColectii.Items.Add(Path.GetFileName(s)) ' aici e comanda care
                ' da numai numele fara cale
            End If
        Next

        If cmbColectii.Items.Count > 0 Then
            ' Setting Text on a DropDownList selects the matching item and raises
            ' SelectedIndexChanged, which loads the projects. If there is no Main folder, nothing
            ' is selected.
            cmbColectii.Text = "Main"
        End If

    End Sub

    Private Sub frmProiecte_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmActivitati.RemoveButoaneToolbar()
    End Sub

    Private Sub frmProiecte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbColectii.Items.Clear()
        IncarcaColectii()
        btnOpen.Text = "Deschide"
        Me.Text = "Deschide proiect"
    End Sub

    ''' <summary>
    ''' This handler is also called directly with dummy arguments to refresh the list, so it must
    ''' rely only on cmbColectii.Text and not on sender or e.
    ''' </summary>
    Private Sub cmbColectii_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColectii.SelectedIndexChanged
        ' Daca e Main
        If cmbColectii.Text = "Main" Then
            ' The Main collection cannot be deleted.
            tsbStergeColectie.Enabled = False
        Else
            tsbStergeColectie.Enabled = True
        End If

        ' Incarca proiectele
        lvwProiecte.Items.Clear()

        ' Plasez fisierele incluse in colectie in controlul listview
        ' (adauga in lista)
        ' in format - titlu proiect, dimensiune fisier, data modif
        Dim strFisier As String
        For Each strFisier In My.Computer.FileSystem.GetFiles( _
                                 cale & "\" & cmbColectii.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.mdb")
            ' Hides the nameTMP.mdb working copies made by the upgrade in btnOpen_Click.
            If Not strFisier.Contains("TMP.mdb") Then
                Dim subi(2) As String
                Dim deli As String = Path.GetFileName(strFisier)
                ' Strips the extension: "Proiect1.mdb" becomes "Proiect1". The item text is later
                ' used to rebuild the file path.
                subi(0) = deli.Substring(0, deli.LastIndexOf(".mdb"))
                Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(strFisier)
                ' "/" divides as floating point. Example: 1536 bytes gives "1.5 KB" and 153600
                ' bytes gives "150 KB".
                subi(1) = Math.Round(fi.Length / 1024, 1) & " KB"
                subi(2) = CStr(fi.LastWriteTime)
                ' Image index 0 is the first image in both image lists.
                lvwProiecte.Items.Add(New ListViewItem(subi, 0))
            End If
        Next

    End Sub

    ' Sortare in fereastra de deschidere proiecte dupa coloane. 
    Private Sub lvwProiecte_ColumnClick(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
        Handles lvwProiecte.ColumnClick

        ' Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        Me.lvwProiecte.Sort()

    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, lvwProiecte.DoubleClick
        ' Verificam sa fie selectat doar un singur fisier 
        If lvwProiecte.SelectedItems.Count <> 1 Then
            MsgBox("Selectati un singur proiect!")
            Exit Sub
        End If

        ' caleFis holds the path without ".mdb"; every use below appends the extension.
        caleFis = cale & "\" & cmbColectii.Text & "\" & _
                  lvwProiecte.SelectedItems(0).Text

        ' Nu se permite deschiderea a 2 proiecte identice
        ' in acelasi timp (probleme de securitate la stergeri simultane)
        Dim _tip As PMClase.TipBazaDeDate = PMClase.DBUtils.ReturnTipBD(caleFis + ".mdb")

        If _tip = PMClase.TipBazaDeDate.Invalid Then
            MsgBox("Proiectul este invalid! Alegeti altul!")
            Exit Sub
        End If

        ' Verific daca proiectul este deschis.
        If Not _listaProiecte.Contains(caleFis + ".mdb") Then

            If _tip = PMClase.TipBazaDeDate.PM Then

                Dim frmAct As frmActivitati

                ' UPDATE - update versiune proiect 
                ' Citeste versiunea
                Dim ver As String = GetVersiuneProiect(caleFis + ".mdb")

                ' Daca versiunea e veche update baza de date
                If ver <> "268" Then
                    If ver = "" Then
                        MsgBox("Nu am putut determina versiunea proiectului dumneavoastra! " + vbNewLine + "Va rugam contactati departamentul tehnic la telefon 0200-555000", MsgBoxStyle.OkOnly, "Eroare")
                        Exit Sub
                    Else
                        ' Copiez proiectul selectat in TMP.mdb, pentru update
                        PMClase.Fisier.CopiereFisier(caleFis + ".mdb", caleFis + "TMP.mdb", False)

                        ' Apeleaza metoda de update, care va face update -> 268
                        If UpdateVariantaPM.UpdateVarianta.DoUpdate(ver, PMClase.DBUtils.ConnectionStringFromFile(caleFis + "TMP.mdb"), "268") Then
                            PMClase.Fisier.CopiereFisier(caleFis + "TMP.mdb", caleFis + ".mdb", False)
                            PMClase.Fisier.StergereFisier(caleFis + "TMP.mdb")
                        Else
                            MsgBox("Proiectul dumneavoastra nu a putut fi updatat la versiunea curenta!" + vbNewLine + "Va rugam contactati departamentul tehnic la telefon 0200-555000")
                            Exit Sub
                        End If
                    End If
                End If

                ' Retinem denumirea proiectului deschis
                _listaProiecte.Add(caleFis + ".mdb")

                ' Daca fisierul este PM - stabilim fereastra si o initializam
                frmAct = New frmActivitati(caleFis + ".mdb", _parinte)
                frmAct.MdiParent = _parinte.GetMain
                frmAct.Setari = _parinte.Setari

                If Not frmAct.OpenProject(caleFis + ".mdb") Then
                    Exit Sub
                End If

                frmAct.WindowState = Windows.Forms.FormWindowState.Minimized
                frmAct.Show()
                Me.Close()

            Else
                ' Pentru orice alt tip de fisier, apelam functia
                ' care stie sa il converteasca
                If _tip <> PMClase.TipBazaDeDate.ViDe Then
                    ImportaPM(caleFis)
                    Me.Close()
                End If
            End If

        Else
            MessageBox.Show("Nu puteti deschide acelasi proiect de mai multe ori!", _
                            "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
        ' Do nothing but close the window.
    End Sub

    Private Sub TilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TilesToolStripMenuItem.Click
        lvwProiecte.View = View.Tile
    End Sub

    Private Sub IconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IconsToolStripMenuItem.Click
        lvwProiecte.View = View.LargeIcon
    End Sub

    Private Sub LargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargeToolStripMenuItem.Click
        lvwProiecte.View = View.List
    End Sub

    Private Sub DetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsToolStripMenuItem.Click
        lvwProiecte.View = View.Details
    End Sub

    ''' <summary>
    ''' Copy, cut and paste buttons and menu items share these handlers.
    ''' </summary>
    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click, CopyToolStripMenuItem.Click
        CopySelectedProjectsToClipboard()
    End Sub

    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click, CutToolStripMenuItem.Click
        CutSelectedProjectsToClipboard()
    End Sub

    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click, PasteToolStripMenuItem.Click
        PasteProjectsFromClipboard()
    End Sub

    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click, DeleteToolStripMenuItem.Click
        ' Elimina proiectul selectat
        If MessageBox.Show("Sigur stergeti proiectele selectate?", _
                           "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            DeleteSelectedProjects()
        End If
    End Sub

    Private Sub tsbNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNou.Click
        ' Cream un proiect nou
        ProiectNou()
    End Sub

    Private Sub tsbColectieNoua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbColectieNoua.Click
        Dim nume As New PMClase.InputBox("Colectie noua...", "Denumire colectie", Nothing, "text", 190, False)

        ' Dialog pentru preluarea unei denumiri de colectie
        If nume.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' Cream noul director
                Directory.CreateDirectory(cale + "\" + CType(nume.Value, String))
                cmbColectii.Items.Clear()

                Dim d As String
                For Each d In My.Computer.FileSystem.GetDirectories(cale)
                    cmbColectii.Items.Add(Path.GetFileName(d)) ' aici e comanda care
                    ' da numai numele fara cale
                Next
                ' Selecting the new collection raises SelectedIndexChanged and reloads the list.
                cmbColectii.Text = CType(nume.Value, String)
            Catch excep As Exception
                LogEroare.Add("Eroare la creare colectie noua!", excep.ToString, True, True)
            End Try

        End If
    End Sub

    Private Sub tsbStergeColectie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStergeColectie.Click
        If My.Computer.FileSystem.GetFiles( _
                cale & "\" & cmbColectii.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.mdb").Count > 0 Then
            MsgBox("Colectia contine proiecte! Stergeti mai intai proiectele si reincercati!", MsgBoxStyle.OkOnly, "Atentie...")
            Exit Sub
        End If
        Dim s As String
        For Each s In My.Computer.FileSystem.GetFiles( _
                        cale & "\" & cmbColectii.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            File.Delete(s)
        Next
        ' Directory.Delete without the recursive flag throws on a non-empty folder, so the loop
        ' above empties the folder first; the .mdb check before it refuses collections that still
        ' hold projects.
        Directory.Delete(cale & "\" & cmbColectii.Text)
        IncarcaColectii()
        Return
    End Sub

    Private Sub tsbRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRename.Click, RenameToolStripMenuItem.Click
        ' Redenumim proiectul selectat
        If lvwProiecte.SelectedItems.Count <> 1 Then
            MsgBox("Selectati un singur proiect!")
            Exit Sub
        End If

        ' Determinam calea completa catre fisier pt. Move
        Dim fullPath As String = cale & "\" & cmbColectii.Text & "\" & _
                                 lvwProiecte.SelectedItems(0).Text & ".mdb"

        Dim nume As New PMClase.InputBox("Redenumeste proiect...", _
                                         "Denumire proiect", _
                                         lvwProiecte.SelectedItems(0).Text, _
                                         "text", 300, False)

        ' Dialog pentru preluarea unei denumiri de proiect
        If nume.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Verifica denumirea transmisa
            If Not CType(nume.Value, String).Trim.Equals(lvwProiecte.SelectedItems(0).Text.Trim) _
                AndAlso CType(nume.Value, String).Trim <> String.Empty Then

                ' Pregatim denumirea noua completa
                Dim path2 As String

                ' Verifica daca baza de date are extensie '.mdb' in denumire
                If CType(nume.Value, String).IndexOf(".mdb") >= 0 Then
                    path2 = cale & "\" & cmbColectii.Text & "\" & CType(nume.Value, String)
                Else
                    path2 = cale & "\" & cmbColectii.Text & "\" & CType(nume.Value, String) & ".mdb"
                End If

                ' Verifica existenta unui proiect cu numele specificat
                If File.Exists(path2) Then
                    ' Incearca stergerea proiectului existent
                    If MsgBox("Exista deja un proiect cu acest nume! Suprascrieti?", MsgBoxStyle.YesNo, "Confirmare...") = MsgBoxResult.Yes Then
                        Try
                            ' File.Move throws IOException when the target exists, so the old
                            ' project is deleted before the rename.
                            File.Delete(path2)
                        Catch excep As Exception
                            MsgBox("Eroare la redenumire")
                            LogEroare.Add("Eroare la redenumire proiect: nu am putut sterge proiectul la suprascriere", excep.ToString, True, True)
                            Exit Sub
                        End Try

                        ' Incearca redenumirea proiectului existent
                        File.Move(fullPath, path2)

                        ' Reincarca proiectele
                        cmbColectii_SelectedIndexChanged(New Object, New EventArgs)
                    End If
                Else
                    Try
                        ' Incearca redenumirea proiectului 
                        File.Move(fullPath, path2)

                        ' Reincarca proiectele
                        cmbColectii_SelectedIndexChanged(New Object, New EventArgs)
                    Catch excep As Exception
                        MsgBox("Eroare la redenumire")
                        LogEroare.Add("Eroare la redenumire proiect: nu am putut redenumi proiectul", excep.ToString, True, True)
                        Exit Sub
                    End Try
                End If
            Else
                MessageBox.Show("Denumire invalida.", "Atentie!" _
                                , MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub tsbProprietati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbProprietati.Click, ProprietatiToolStripMenuItem.Click
        ' Arata proprietatile proiectului selectat
        If lvwProiecte.SelectedItems.Count <> 1 Then
            MsgBox("Selectati un singur proiect!")
            Exit Sub
        End If
        Dim dsPR As New pmDataSet
        Dim cnn As OleDbConnection = PMClase.DBUtils.ConnectionFromFile(cale & _
                                                                        "\" & _
                                                                        cmbColectii.Text & "\" & _
                                  lvwProiecte.SelectedItems(0).Text & ".mdb")
        Try
            Dim cmd As OleDbCommand = New OleDbCommand("SELECT Tip FROM Proiect")
            cmd.Connection = cnn
            cnn.Open()
            ' A missing Proiect table or a null Tip throws and is ignored by the empty Catch, so
            ' the properties dialog still opens.
            Dim s As String = cmd.ExecuteScalar.ToString
            If s.Trim.Equals("WinDoc") Then
                MessageBox.Show("Fisierul nu este de tip Construct Project Manager.", "Atentie!", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Catch ex As Exception

        Finally
            ' The connection is closed here because the table adapter opens and closes a closed
            ' connection itself in Fill and Update.
            cnn.Close()
        End Try
        Dim adapterProiect As New pmDataSetTableAdapters.ProiectTableAdapter
        adapterProiect.Connection = cnn
        adapterProiect.Fill(dsPR.Proiect)

        Dim frmProprietati As frmProprietatiProiect = New frmProprietatiProiect(dsPR, Nothing, String.Empty, True)

        If frmProprietati.ShowDialog() = DialogResult.OK Then

            Try
                adapterProiect.Update(dsPR.Proiect)
                dsPR.AcceptChanges()
            Catch ex As Exception
                LogEroare.Add("Eroare la actualizare tabela Proiect din Deschide proiect->Proprietati", ex.ToString, True, True)
            End Try
        End If
    End Sub

    Private Sub btnSchimbaCale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchimbaCale.Click
        Dim aleg As FolderBrowserDialog, loc As String
        Dim uni As UtilizatoriIni = UtilizatoriIni.GetInstance
        ' GetUserCurent returning -1 means no registered current user.
        If uni.GetUserCurent = -1 Then
            MsgBox("Pachetul ISDP - Construct Manager nu este instalat pe calculatorul dvs. sau nu a fost " & _
                   "inregistrat !" & Chr(13) & Chr(10) & "Deschideti aplicatia GarneTo Deviz Profesional " & _
                   "pentru inregistrare.", , "Atentie")
            forced = True
            Me.Close()
        End If
        loc = uni.CaleaPM(uni.GetUserCurent)
Linia1:
        Dim ProcArray() As Process = System.Diagnostics.Process.GetProcessesByName("WinDoc")
        If ProcArray.Length > 0 Then
            Dim mesaj As String = "Inainte de setarea caii va rugam inchideti aplicatia WinDoc Deviz."
            If MessageBox.Show(mesaj, "Atentie!" _
                                , MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning) _
                = DialogResult.Cancel Then
                Exit Sub
            Else
                ' Retry checks the process list again. The dialog only continues once no process
                ' with that name runs, and Cancel aborts.
                GoTo Linia1
            End If
        End If
        aleg = New FolderBrowserDialog
        aleg.SelectedPath = "c:\"
        aleg.Description = "Alegeti locatia unde urmeaza sa fie creat directorul " & _
                           "<Baze de date Windoc>"
        If aleg.ShowDialog() = DialogResult.OK Then
            Dim path As String = aleg.SelectedPath
            ' Example: "D:\" becomes "D:\" plus the fixed folder name. A path already ending in
            ' that folder, compared lowercase with the 20-character suffix including the
            ' backslash, is kept. Any other path gets "\" plus the folder name.
            If path.IndexOf("\") = path.Length - 1 Then loc = path + "Baze de date WinDoc" _
                       Else If aleg.SelectedPath.ToLower.LastIndexOf("\baze de date windoc") + 20 = aleg.SelectedPath.Length _
                               Then loc = aleg.SelectedPath Else loc = aleg.SelectedPath + "\Baze de date WinDoc"
            Dim nrEncercari As Integer = 0
            ' Up to 10 creation attempts with 1.5 s pauses, about 15 s in total, before the form
            ' gives up and closes.
            While Not Directory.Exists(loc)
                If nrEncercari = 10 Then
                    forced = True
                    Me.Close()
                    Exit Sub
                End If
                nrEncercari += 1
                'Creaza directorul principal daca nu exista --> Baze de date WinDoc
                Try
                    Directory.CreateDirectory(loc)
                    System.Threading.Thread.Sleep(1500)
                Catch ex As Exception
                    forced = True
                    Me.Close()
                    Exit Sub
                End Try

            End While
            ' The stored path includes "\PM", while tbCale shows the parent folder.
            uni.CaleaPM(uni.GetUserCurent) = loc & "\PM"
            uni.propagareInINI(uni.GetUserCurent)
            Protectie.SalvareDateInINIsiDLL()
            cmbColectii.Items.Clear()
            ' cale is Shared, so every instance of the form now uses the new root. It must be set
            ' before IncarcaColectii reads it.
            cale = loc & "\PM"
            tbCale.Text = loc
            lvwProiecte.Items.Clear()
            If Not Directory.Exists(loc) Then Directory.CreateDirectory(loc & "\PM")
            ' Main is created so IncarcaColectii finds and selects it.
            If Not Directory.Exists(loc & "\PM\Main") Then Directory.CreateDirectory(loc & "\PM\Main")
            If Not Directory.Exists(loc & "\PM\Rapoarte executie") Then Directory.CreateDirectory(loc & "\PM\Rapoarte executie")
            IncarcaColectii()
            btnOpen.Text = "Deschide"
            Me.Text = "Deschide proiect"
        End If
    End Sub
End Class
