' Builds the application's data folder tree and the helpers around it. SetFolderBazeDate and
' SetFolderBazeDateInRetea are the entry points: each finds a parent location through
' getFolderParinteBazeDeDate, then calls createSubDirectories. That parent comes from the "Locatie
' Folder Baze Date" registry value read through clsFormatareCheckBox, or from a scan of fixed
' drives. createSubDirectories creates the folder named by _NumeFolderGarnetoDate and its fixed
' subfolders, places a Start menu shortcut to it, and on local paths grants the Users group full
' control. When no usable location exists, a dialog is shown first and the registry value is then
' resolved again. MoveContinutFolder is separate: it moves a whole folder tree and renames files
' whose names clash.
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Security.AccessControl

Public Class clsFormatareCombo

    ''' <summary>
    ''' Relative to the Start menu Programs folder; createShortCutGarneTo_Date puts that folder's
    ''' path in front of it.
    ''' </summary>
    Public Const _ShortCutFolderGarnetoDate As String = "GarneTo\GarneTo-Date.lnk"
    ''' <summary>
    ''' Appended directly to a parent path with no separator, so the parent must already end with a
    ''' backslash, as the drive roots returned by getFolderParinteBazeDeDate do.
    ''' </summary>
    Public Const _NumeFolderGarnetoDate As String = "GarneTo-Date"
    Public Const _NumeFolderSQLServer As String = "SQLServer"
    Public Const _NumeFolderArhive As String = "Arhive"
    Public Const _NumeFolderArhiveInvestitii As String = "Investitii"
    Public Const _NumeFolderArhiveRecycle As String = "Recycle"
    Public Const _NumeFolderAlteFisiere As String = "Alte Fisiere"
    Public Const _NumeFolderParticularizari As String = "Particularizari create de user"
    Public Const _NumeFolderSetari As String = "Setari"
    Public Const _DescriereShare As String = "GarneTo Baza Date SQLServer "
    Public Const _NumeShare As String = _NumeFolderGarnetoDate
    Public Const _NumeFolderBaze_de_date_WinDoc_PM As String = "PM"
    ''' <summary>
    ''' Nested path under the data folder. Directory.CreateDirectory would also create the missing
    ''' PM parent, but both creators still make PM first.
    ''' </summary>
    Public Const _NumeFolderBaze_de_date_WinDoc_PM_Main As String = _NumeFolderBaze_de_date_WinDoc_PM + "\" + "Main"
    Public Const _NumeFolderBaze_de_date_WinDoc_PM_Rapoarte_executie As String = _NumeFolderBaze_de_date_WinDoc_PM + "\" + "Rapoarte executie"


    Public Shared Function shareFolder(ByVal FolderPath As String, ByVal _NumeShare As String) As Boolean


    End Function

    ''' <summary>
    ''' Every folder is checked for existence before it is created, so repeated calls only fill in
    ''' what is missing. numeFolder must end with a backslash. The shortcut is rewritten on each
    ''' call. Sharing and access rights are skipped when the path starts with a backslash, so
    ''' network locations keep their permissions.
    ''' </summary>
    Public Shared Sub createSubDirectories(ByVal numeFolder As String, ByVal createShare As Boolean)

        Dim FolderAlteFisiere As String
        Dim FolderParticularizari As String
        Dim folderArhive As String

        Dim folderGarneTo_Date As String = numeFolder + _NumeFolderGarnetoDate
        If Not IO.Directory.Exists(folderGarneTo_Date) Then
            System.IO.Directory.CreateDirectory(folderGarneTo_Date)
        End If

        If createShare = True Then
            ' Only a path whose first character is not a backslash, meaning a local drive path, is
            ' passed to shareFolder.
            If folderGarneTo_Date(0) <> "\" Then
                shareFolder(folderGarneTo_Date, _NumeFolderGarnetoDate)
            End If
        End If


        ' Needs only the data folder itself, which already exists at this point, so it can run
        ' before the subfolders are made.
        createShortCutGarneTo_Date(folderGarneTo_Date)

        Dim folderSQLServer As String = folderGarneTo_Date + "\" + _NumeFolderSQLServer
        If Not IO.Directory.Exists(folderSQLServer) Then
            System.IO.Directory.CreateDirectory(folderSQLServer)
        End If

        folderArhive = folderGarneTo_Date + "\" + _NumeFolderArhive
        If Not IO.Directory.Exists(folderArhive) Then
            System.IO.Directory.CreateDirectory(folderArhive)
        End If

        Dim LocatieFolderInvestitii As String = folderArhive + "\" + _NumeFolderArhiveInvestitii
        If Not IO.Directory.Exists(LocatieFolderInvestitii) Then
            System.IO.Directory.CreateDirectory(LocatieFolderInvestitii)
        End If

        Dim LocatieFolderRecycle As String = folderArhive + "\" + _NumeFolderArhiveRecycle
        If Not IO.Directory.Exists(LocatieFolderRecycle) Then
            System.IO.Directory.CreateDirectory(LocatieFolderRecycle)
        End If

        FolderAlteFisiere = folderGarneTo_Date + "\" + _NumeFolderAlteFisiere
        If Not IO.Directory.Exists(FolderAlteFisiere) Then
            System.IO.Directory.CreateDirectory(FolderAlteFisiere)
        End If

        FolderParticularizari = folderGarneTo_Date + "\" + _NumeFolderParticularizari
        If Not IO.Directory.Exists(FolderParticularizari) Then
            System.IO.Directory.CreateDirectory(FolderParticularizari)
        End If


        ' Same three PM folders that createPmDirectories creates, so a change to the PM layout has
        ' to be made in both places.
        Dim _PM As String = folderGarneTo_Date + "\" + _NumeFolderBaze_de_date_WinDoc_PM
        If Not IO.Directory.Exists(_PM) Then
            System.IO.Directory.CreateDirectory(_PM)
        End If

        Dim _PMmain As String = folderGarneTo_Date + "\" + _NumeFolderBaze_de_date_WinDoc_PM_Main
        If Not IO.Directory.Exists(_PMmain) Then
            System.IO.Directory.CreateDirectory(_PMmain)
        End If

        Dim _PMre As String = folderGarneTo_Date + "\" + _NumeFolderBaze_de_date_WinDoc_PM_Rapoarte_executie
        If Not IO.Directory.Exists(_PMre) Then
            System.IO.Directory.CreateDirectory(_PMre)
        End If

        ' A failure to change the access rules is only reported in a message box. The folders
        ' created above remain and the method still returns normally.
        If Not folderGarneTo_Date.StartsWith("\\") Then
            Try
                SetareDrepturiAccesFullControl(folderGarneTo_Date)
            Catch ex As Exception
                MessageBox.Show("Nu se pot seta drepturile de citire scriere in locatia " + folderGarneTo_Date, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Adds four Allow rules giving the local Users group FullControl. Container and object
    ''' inheritance each appear once as InheritOnly, which covers only children, and once with no
    ''' propagation flag, which covers the folder and its children. The rules are added to the
    ''' folder's current descriptor and written back. Exceptions go to the caller, and
    ''' createSubDirectories catches them.
    ''' </summary>
    Public Shared Sub SetareDrepturiAccesFullControl(ByVal caleFolder As String)

        'http://msdn.microsoft.com/en-us/library/0s2985mz(VS.80).aspx

        Dim fsec As DirectoryInfo = New DirectoryInfo(caleFolder)
        Dim sec As DirectorySecurity = fsec.GetAccessControl()
        sec.AddAccessRule(New FileSystemAccessRule("Users", FileSystemRights.FullControl, InheritanceFlags.ContainerInherit, PropagationFlags.InheritOnly, AccessControlType.Allow))
        sec.AddAccessRule(New FileSystemAccessRule("Users", FileSystemRights.FullControl, InheritanceFlags.ObjectInherit, PropagationFlags.InheritOnly, AccessControlType.Allow))
        sec.AddAccessRule(New FileSystemAccessRule("Users", FileSystemRights.FullControl, InheritanceFlags.ContainerInherit, PropagationFlags.None, AccessControlType.Allow))
        sec.AddAccessRule(New FileSystemAccessRule("Users", FileSystemRights.FullControl, InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow))

        fsec.SetAccessControl(sec)

    End Sub

    ''' <summary>
    ''' Creates only the PM branch, with the same rules as createSubDirectories: numeFolder ends
    ''' with a backslash and existing folders are left alone. No shortcut, share or access step is
    ''' done here.
    ''' </summary>
    Public Shared Sub createPmDirectories(ByVal numeFolder As String)

        Dim folderGarneTo_Date As String = numeFolder + _NumeFolderGarnetoDate

        Dim _PM As String = folderGarneTo_Date + "\" + _NumeFolderBaze_de_date_WinDoc_PM
        If Not IO.Directory.Exists(_PM) Then
            System.IO.Directory.CreateDirectory(_PM)
        End If

        Dim _PMmain As String = folderGarneTo_Date + "\" + _NumeFolderBaze_de_date_WinDoc_PM_Main
        If Not IO.Directory.Exists(_PMmain) Then
            System.IO.Directory.CreateDirectory(_PMmain)
        End If

        Dim _PMre As String = folderGarneTo_Date + "\" + _NumeFolderBaze_de_date_WinDoc_PM_Rapoarte_executie
        If Not IO.Directory.Exists(_PMre) Then
            System.IO.Directory.CreateDirectory(_PMre)
        End If

    End Sub

    Public Shared Sub createShortCutGarneTo_Date(ByVal FolderPath As String)

        ' The shortcut path is built from the Programs folder of the current user plus the
        ' relative path in _ShortCutFolderGarnetoDate.
        Dim caleScurtatura As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Programs) + "\" + _ShortCutFolderGarnetoDate
        Dim internet As Boolean = False
        Dim internetStr As String = ""

        CreeazaShortCut(caleScurtatura, FolderPath, internet, internetStr)


    End Sub

    ''' <summary>
    ''' Writes a Windows Script Host shortcut at caleScurtatura whose target is caleProgram, after
    ''' removing any file already at that path. Any exception is caught, and a possibly half-written
    ''' shortcut is deleted. The caller gets no signal of success or failure.
    ''' </summary>
    Private Shared Sub CreeazaShortCut(ByRef caleScurtatura As String, _
                                       ByRef caleProgram As String, _
                                       Optional ByVal internet As Boolean = False, _
                                       Optional ByRef caleProgramInternet As String = "")

        Dim link As IWshRuntimeLibrary.IWshShortcut

        Try

            ' creez un obiect WshShell
            Dim shell As New IWshRuntimeLibrary.WshShell


            ' Deleting the older shortcut of same name if any
            If (IO.File.Exists(caleScurtatura)) Then
                IO.File.Delete(caleScurtatura)
            End If

            link = DirectCast(shell.CreateShortcut(caleScurtatura), IWshRuntimeLibrary.IWshShortcut)
            link.TargetPath = caleProgram
            link.Save()

        Catch ex As Exception
            If (IO.File.Exists(caleScurtatura)) Then
                IO.File.Delete(caleScurtatura)
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Returns the parent location of the data folder: a path ending in a backslash, or an empty
    ''' string. When the registry value is set it takes precedence. A local value is cut down to its
    ''' drive letter plus ":\"; a value starting with a backslash keeps its full path. With no
    ''' registry value, demo installs search the fixed drives. Other installs get an empty string,
    ''' which SetFolderBazeDate treats as a missing folder.
    ''' </summary>
    Public Shared Function getFolderParinteBazeDeDate(ByVal demo As Boolean) As String

        Dim locatieFolderBazeDate As String = clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date").ToString

        If locatieFolderBazeDate <> "novalue" AndAlso locatieFolderBazeDate <> "noreg" AndAlso locatieFolderBazeDate.Length > 0 Then
            ' Worked example: the registry value D:\Proiecte is cut before the colon to D, then
            ' becomes D:\, so any folder part of a local value is dropped.
            If locatieFolderBazeDate(0) <> "\" Then
                If locatieFolderBazeDate.Contains(":") Then
                    locatieFolderBazeDate = locatieFolderBazeDate.Substring(0, locatieFolderBazeDate.IndexOf(":"))
                End If
                locatieFolderBazeDate += ":\"
                'verificam sa nu fi fost chiar cu partitia 'de unde a venit'
                'daca a fost demo si partitia 'de unde a venit' nu mai avem
                '-daca exista partitia GarneTo-Date inseam caaveam un demo install si se revine la acel install
                '-daca nu exista GarneTo-Date se continua cu calea salvata in registry
                If Not IO.Directory.Exists(locatieFolderBazeDate + _NumeFolderGarnetoDate) Then
                    Dim _partitie As String = getPartitieGarneTo_Date()
                    'daca au fost doua demo-uri pe pc, arata doua setup-uri si se reintra in sarcina demo
                    'nu tre sa se reintre in demo daca de fapt exista ceva original install
                    'nu va mai fi niciodata demo retras prezumtiv la dreapta din moment ce exista originalu 
                    'pe pc...
                    If _partitie <> "" AndAlso IO.Directory.Exists(_partitie + _NumeFolderGarnetoDate) Then
                        'daca nu se implementeaza asta, programu va continua in ultimul caz la prima
                        'partitie non so care in mod precis ar putea crea chestii si in Windows ceea ce
                        'nu e ok pentru cei nepriceputi
                        Return _partitie
                    Else
                        Return locatieFolderBazeDate
                    End If
                End If
            Else
                ' Network values keep their path and only gain a trailing backslash, for example
                ' \\host\folder becomes \\host\folder\.
                If locatieFolderBazeDate(locatieFolderBazeDate.Length - 1) <> "\" Then
                    locatieFolderBazeDate = locatieFolderBazeDate + "\"
                End If
            End If
        Else
            'facem verificari numai daca install-ul este demo si trebuie reconstituita locatia optima:
            'prima partitie intenstive, dar exista problema: este ineficient sa se faca verificari
            'suplimentare la pornirea programului prin citire nume partitii etc. din moment ce 
            'programul se va testa o singura data un timp, apoi, daca nu updateaza legalizarea,
            'programul trece in regim demo;
            If demo Then
                'verifica daca exista alte drive-uri decat C: care sa fie candidate pentru baza de date:
                'garneto-date, partitie non-windows hard
                locatieFolderBazeDate = getPartitieGarneTo_Date()
                ' Empty here means zero drives, or several, already hold the data folder. The
                ' first fixed drive other than the Windows drive is tried next.
                If locatieFolderBazeDate = "" Then
                    'daca nu exista verifica daca exista alt drive non windows care sa o gazduiasca
                    locatieFolderBazeDate = getPartitieNonSO()
                End If
            Else
                ' Non-demo installs with no registry value end up empty, which makes
                ' SetFolderBazeDate ask the user for a location.
                locatieFolderBazeDate = ""
            End If

        End If

        Return locatieFolderBazeDate

    End Function

    ''' <summary>
    ''' Counts the fixed drives whose root contains the data folder. It returns True for zero or
    ''' one. For two or more it lists the drive roots in a warning and returns False. An exception
    ''' while checking a drive is ignored, and that drive is not counted.
    ''' </summary>
    Public Shared Function validareNumarFolderGarneTo_Date() As Boolean

        'pentru a evita problema cu creerea unor fisiere de catre aplicatie pe un soft separat, pe o locatie gresita
        'in cazul in care mai sunt locatii de pe alte partitii
        Dim iCountGarneTo_Date As Integer = 0
        Dim locatiiGarneTo_Date As String = ""

        For Each tempdrive As System.IO.DriveInfo In My.Computer.FileSystem.Drives

            Try
                Select Case tempdrive.DriveType
                    Case IO.DriveType.Fixed
                        If IO.Directory.Exists(tempdrive.Name + _NumeFolderGarnetoDate) Then
                            ' Drive names are joined with trailing spaces, for example "C:\ D:\ ",
                            ' and are used only in the warning text.
                            locatiiGarneTo_Date = locatiiGarneTo_Date + tempdrive.Name + " "
                            iCountGarneTo_Date += 1
                        End If
                End Select
            Catch
            End Try

        Next

        Select Case iCountGarneTo_Date
            Case 0
                Return True
            Case 1
                Return True
            Case Else
                MessageBox.Show("Pe calculatorul dvs. exista " & iCountGarneTo_Date & " directoare <GarneTo-Date> " & vbCrLf & "situate pe urmatoarele partitii: " & locatiiGarneTo_Date & vbCrLf & "Pentru a putea continua lasati activ un singut director <GarneTo-Date>", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Same scan as validareNumarFolderGarneTo_Date. With exactly one match it returns that drive
    ''' root, with Trim removing the trailing space so "D:\ " gives D:\. Zero matches return empty.
    ''' Several matches show the warning and also return empty, so callers cannot tell those two
    ''' cases apart.
    ''' </summary>
    Private Shared Function getPartitieGarneTo_Date() As String
        'pentru a evita problema cu creerea unor fisiere de catre aplicatie pe un soft separat, pe o locatie gresita
        'in cazul in care mai sunt locatii de pe alte partitii
        Dim iCountGarneTo_Date As Integer = 0
        Dim locatiiGarneTo_Date As String = ""

        For Each tempdrive As System.IO.DriveInfo In My.Computer.FileSystem.Drives

            Try
                Select Case tempdrive.DriveType
                    Case IO.DriveType.Fixed
                        If IO.Directory.Exists(tempdrive.Name + _NumeFolderGarnetoDate) Then
                            locatiiGarneTo_Date = locatiiGarneTo_Date + tempdrive.Name + " "
                            iCountGarneTo_Date += 1
                        End If
                End Select
            Catch
            End Try

        Next

        Select Case iCountGarneTo_Date
            Case 0
                Return ""
            Case 1
                Return Trim(locatiiGarneTo_Date)
            Case Else
                MessageBox.Show("Pe calculatorul dvs. exista " & iCountGarneTo_Date & " directoare <GarneTo-Date> " & vbCrLf & "situate pe urmatoarele partitii: " & locatiiGarneTo_Date & vbCrLf & "Pentru a putea continua lasati activ un singut director <GarneTo-Date>", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Chooses the first fixed drive whose name differs from the first three characters of
    ''' %WinDir%; for example C:\Windows gives C:\. With exactly one fixed drive, that drive is
    ''' returned even when it is the Windows drive. With several, the first non-Windows one is
    ''' returned, or empty if none differs.
    ''' </summary>
    Public Shared Function getPartitieNonSO() As String

        'pentru a evita problema cu creerea unor fisiere de catre aplicatie pe un soft separat, 
        'pe o locatie gresita
        'in cazul in care mai sunt locatii de pe alte partitii
        Dim iCountNonSO As Integer = 0
        Dim locatiiNonSO As String = ""
        Dim locatieNonSO As String = ""

        For Each tempdrive As System.IO.DriveInfo In My.Computer.FileSystem.Drives

            Try
                Select Case tempdrive.DriveType
                    Case IO.DriveType.Fixed
                        If tempdrive.Name <> System.Environment.ExpandEnvironmentVariables("%WinDir%").Substring(0, 3) _
                            AndAlso locatieNonSO = "" Then
                            locatieNonSO = tempdrive.Name
                        End If
                        locatiiNonSO = locatiiNonSO + tempdrive.Name + " "
                        iCountNonSO += 1
                End Select
            Catch
            End Try

        Next

        Select Case iCountNonSO
            Case 0
                Return ""
            Case 1
                Return Trim(locatiiNonSO)
            Case Else
                If locatieNonSO <> "" Then
                    Return locatieNonSO
                Else
                    Return ""
                End If
        End Select

    End Function

    ''' <summary>
    ''' If the resolved parent does not exist, the user is asked to choose a location; an empty
    ''' string also fails Directory.Exists. On OK the value is resolved again and used without a
    ''' second existence check. On cancel the method returns an empty string and creates nothing.
    ''' </summary>
    Public Shared Function SetFolderBazeDate(ByVal demo As Boolean, ByVal createShare As Boolean) As String

        Dim locatieFolderBazeDate As String = getFolderParinteBazeDeDate(demo)

        If IO.Directory.Exists(locatieFolderBazeDate) Then
            createSubDirectories(locatieFolderBazeDate, createShare)
            Return locatieFolderBazeDate
        Else
            If SelectFolderBazeDate() = False Then
                Return ""
            End If
            locatieFolderBazeDate = getFolderParinteBazeDeDate(demo)
            createSubDirectories(locatieFolderBazeDate, createShare)
            Return locatieFolderBazeDate

        End If

    End Function

    ''' <summary>
    ''' Always asks first, then rereads the registry value just written by
    ''' SelectFolderBazeDateInRetea. Because that value starts with a backslash, it comes back with
    ''' a trailing backslash, and createSubDirectories skips sharing and access rules for it.
    ''' </summary>
    Public Shared Function SetFolderBazeDateInRetea(ByVal demo As Boolean, ByVal createShare As Boolean) As String

        Dim caleFolderBazeDate As String = ""

        If SelectFolderBazeDateInRetea() = False Then
            Return ""
        End If
        caleFolderBazeDate = getFolderParinteBazeDeDate(demo)
        createSubDirectories(caleFolderBazeDate, createShare)
        Return caleFolderBazeDate


    End Function

    ''' <summary>
    ''' Gives the form the data folder name before showing it. Returns True only when the form
    ''' closes with OK.
    ''' </summary>
    Public Shared Function SelectFolderBazeDate() As Boolean
        Dim frmFormatareOpenDialog0 As New frmFormatareOpenDialog

        frmFormatareOpenDialog0.NumeFolderGarnetoDate = _NumeFolderGarnetoDate

        If frmFormatareOpenDialog0.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Rejects any selection that does not start with \\. It then trims the selection to the part
    ''' before a data-folder segment and saves the result as the "Locatie Folder Baze Date" registry
    ''' value. For example, \\host\d\GarneTo-Date\SQLServer is saved as \\host\d\.
    ''' </summary>
    Public Shared Function SelectFolderBazeDateInRetea() As Boolean

        Dim FolderBrowserBazeDate0 As New FolderBrowserDialog
        FolderBrowserBazeDate0.Description = "Alegeti calculatorul din retea, respectiv locatia unde urmeaza sa fie creat directorul <GarneTo-Date>"
        If FolderBrowserBazeDate0.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If FolderBrowserBazeDate0.SelectedPath.Trim().IndexOf("\\") <> 0 Then
                MessageBox.Show("Trebuie sa alegeti o locatie de pe alt calculator!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Dim locatie As String = FolderBrowserBazeDate0.SelectedPath
            ' Matching is case-insensitive through ToLower. The cut keeps everything before the
            ' match, including the backslash in front of it.
            If locatie.ToLower.IndexOf("baze de date windoc") > -1 Then
                locatie = locatie.Substring(0, locatie.ToLower.IndexOf("baze de date windoc"))
            End If
            If locatie.ToLower.IndexOf("garneto-date") > -1 Then
                locatie = locatie.Substring(0, locatie.ToLower.IndexOf("garneto-date"))
            End If
            clsFormatareCheckBox.regKey_GarneTo_Value("", "Locatie Folder Baze Date") = locatie
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Moves every file of caleSursa into caleDestinatie, then recurses depth-first into each
    ''' subfolder with a same-named destination subfolder. Destination folders are created as
    ''' needed; source folders are emptied but left in place. A failure to create a folder or move a
    ''' file is rethrown with the path in its message, and files already moved stay moved.
    ''' fisierReper is passed by reference and follows the file it names to its new location.
    ''' </summary>
    Public Shared Function MoveContinutFolder(ByVal caleSursa As String, ByVal caleDestinatie As String, ByRef fisierReper As String) As Boolean

        Dim DirectoryList As String()
        Dim DirectoryInfo0 As IO.DirectoryInfo
        Dim FilesList As String()
        Dim continuaCopy As Boolean = True
        Dim FileInfo0 As IO.FileInfo
        Dim i As Integer
        Dim nrversiuneStr As String = ""
        Dim nrversiuneInt As Int32 = 0

        If Not IO.Directory.Exists(caleDestinatie) Then
            Try
                IO.Directory.CreateDirectory(caleDestinatie)
            Catch ex As Exception
                Throw New Exception("Nu poate fi creat directorul " + caleDestinatie + vbCrLf + "Err: " + ex.Message)
            End Try
        End If

        FilesList = IO.Directory.GetFiles(caleSursa)

        'mai intii se muta toate fisierele

        For i = 0 To UBound(FilesList)
            FileInfo0 = New IO.FileInfo(FilesList(i))
            Try


                'daca exista un fisier cu acelasi nume
                nrversiuneStr = ""
                nrversiuneInt = 0
                continuaCopy = True
                ' Free-name search, restarted for each file: if report.pdf exists, report1.pdf is
                ' tried, then report2.pdf, and so on until a name is free.
                While continuaCopy = True

                    If IO.File.Exists(caleDestinatie + "\" + IO.Path.GetFileNameWithoutExtension(FileInfo0.Name) + nrversiuneStr + FileInfo0.Extension) Then
                        'se creaza un cod de versiune numerica
                        nrversiuneInt = nrversiuneInt + 1
                        nrversiuneStr = CStr(nrversiuneInt)
                    Else
                        continuaCopy = False
                    End If
                End While


                IO.File.Move(FileInfo0.FullName, caleDestinatie + "\" + IO.Path.GetFileNameWithoutExtension(FileInfo0.Name) + nrversiuneStr + FileInfo0.Extension)


                ' The comparison is case-insensitive and against the full source path, so
                ' fisierReper must be given as a full path to be matched.
                If FileInfo0.FullName.ToLower = fisierReper.ToLower Then
                    fisierReper = caleDestinatie + "\" + IO.Path.GetFileNameWithoutExtension(FileInfo0.Name) + nrversiuneStr + FileInfo0.Extension
                End If
            Catch ex As Exception
                Throw New Exception("Fisierul " + FileInfo0.FullName + " nu poate fi mutat in locatia " + caleDestinatie + vbCrLf + "Err: " + ex.Message)
            End Try
        Next


        'apoi se apeleaza recursiv aceasta functie pentru subfoldere
        DirectoryList = IO.Directory.GetDirectories(caleSursa)
        ' The subfolder list is read after this folder's files have moved. Each recursive call
        ' shares the same fisierReper reference.
        Dim UBoundDirectoryList As Integer = UBound(DirectoryList)

        For i = 0 To UBoundDirectoryList

            DirectoryInfo0 = New System.IO.DirectoryInfo(DirectoryList(i))
            MoveContinutFolder(DirectoryInfo0.FullName, caleDestinatie + "\" + DirectoryInfo0.Name, fisierReper)

        Next

        Return True

    End Function

End Class
