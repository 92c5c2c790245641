' Runs the startup licence check and the registration workflow. Function f checks the system
' directory and the settings file, then has CitireContinutINI fill the shared UtilizatoriIni list.
' That list comes from the encrypted file or, when the file yields no records, from per-user
' registry values of this product or of a sibling product. f then matches a record to the current
' disk serial and compares it with the copy held in the registry. It answers 0 to exit, 1 when
' registration is needed and 2 when the application may run. Inregistrare launches the external
' registration program, waits for it to close and reruns f. SalvareDateInINIsiDLL writes the
' current record back to both the file and the registry, and stored values are hex text of
' Rijndael output over UTF-16 bytes.
Imports System.IO
Imports Microsoft.Win32
Imports GarneTo.UpdateVariantaPM
Imports GarneTo.PMClase
Public Class Protectie
    Private passRijndaelINI As String = "<INI_PASSWORD>"
    ''' <summary>
    ''' Shared because the shared methods SalvareDateInINIsiDLL and criptareInf callers need it
    ''' without an instance.
    ''' </summary>
    Private Shared passRijndaelDLL As String = "<REGISTRY_PASSWORD>"
    ''' <summary>
    ''' Holds the payload most recently decrypted by CitireContinutRegConfig; callers parse it right
    ''' after a "registru cu date corecte" result, so a later registry read overwrites what an
    ''' earlier one left.
    ''' </summary>
    Private TextLineDLL As String = ""


    ''' <summary>
    ''' Always names the full-version file, whereas parametriiPM switches to the trial name in demo
    ''' mode.
    ''' </summary>
    Public Shared Function getStringCaleIni() As String
        Return Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\")) & "\Ini.is"
    End Function

    Public Shared ReadOnly Property getCaleInregistrareEXE() As String
        Get
            Return Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\")) & "\Inregistrare ISCM\InregistrareISCM.exe"
        End Get
    End Property

    Public Shared ReadOnly Property getArgumente() As String
        Get
            ' The demo flag only changes the first of the three trailing values; both IIf(0 = 1,
            ' ...) tests are false, so the last two are always "13".
            Return "/3 /3.8 SP31 Alfa 1 /268 / 193:30.05.2008:08  /" & IIf(frmPrincipal.demo = True, "14", "13") & " /" & IIf(0 = 1, "14", "13") & " /" & IIf(0 = 1, "14", "13")
        End Get
    End Property

    ''' <summary>
    ''' Check order matters: system directory, settings file access, file or registry contents, disk
    ''' serial match, then registry cross-check; any dialog shown on failure is followed by 0.
    ''' </summary>
    Public Function f() As Integer ' rezultatul va fi 0->exit 1->nu exista ini 2->ini valid

        Dim userMng As UtilizatoriIni = UtilizatoriIni.GetInstance

        Dim caleRegCM As String


        Dim sistemDirector As String = CitireDirectorSystem()
        If sistemDirector = "Eroare" OrElse sistemDirector = "" Then
            System.Windows.Forms.MessageBox.Show("Sistem de operare invalid! Aplicatia se va inchide.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0
        End If

        ' This call creates an empty settings file when none exists, so the FileOpen inside
        ' CitireContinutINI does not fail on a missing file.
        If Not VerificExistentaINIsiPermisiuneCitireINI() Then Return 0
        Dim comandaINItmp As String
        comandaINItmp = CitireContinutINI()

        If comandaINItmp = "fisier INI gol" Then

            ' areDrepturiCitireScriereInReg always returns "ok", so this test and the one below
            ' never cause an exit.
            If areDrepturiCitireScriereInReg() = "exit" Then Return 0

            Return 1

        ElseIf comandaINItmp = "fisier INI cu date corecte" Then
            ' CitireContinutINI() va pune in gUseri informatiile din ini
            ' si CitireContinutREG() va extrage stringul din dll si va pune informatiile in gUseri
            If areDrepturiCitireScriereInReg() = "exit" Then Return 0

            ' "exit" means the disk serial could not be read; the message has already been shown
            ' there, and the caller is sent to registration.
            Dim userConectatCM As String = verificUserConectat()
            If userConectatCM = "exit" Then Return 1
            If userConectatCM = "negasit" Then
                Return 1
            Else ' gasit sau nu exista INI
                ' daca exista userul de windows in Config dll inseamna ca trebuie sa avem 
                ' o singura informatie si sa fie de acelasi tip si cu acelasi cod de hdd ca
                ' cel pe care l avem de pe windows
                caleRegCM = "Software\GarneTo\Construct Manager"

                Dim comandaRegTmp As String
                ' Reads this product's registry copy, creating the key when it is absent.
                comandaRegTmp = CitireContinutRegConfig(caleRegCM, True)


                ' With no registry copy, the matched record is dropped from memory only (nothing
                ' is saved here) and registration is required.
                If comandaRegTmp = "nu exista" Then
                    If userMng.GetUserCurent > -1 Then
                        userMng.DistrugUser(userMng.GetUserCurent)
                    End If
                    Return 1
                ElseIf comandaRegTmp = "registru cu date corecte" Then
                    ' The registry copy is appended as an extra record and named "registrii" so it
                    ' can be told apart from file records before being compared with the matched
                    ' one.
                    userMng.creeazaUser(userMng.GetCountUseri) ' creeaza user sa in HDD ca ini

                    If userMng.extrageInformatii(userMng.GetCountUseri - 1, TextLineDLL) = "invalid" Then
                        userMng.DistrugUser(userMng.GetCountUseri - 1)
                    Else
                        userMng.NumeUser(userMng.GetCountUseri - 1) = "registrii"
                    End If
                    ' Uses the list's default indexer to compare the current record with the
                    ' registry copy; on a mismatch the current record is removed and the file
                    ' rewritten before exiting.
                    If Not userMng(userMng.GetUserCurent) = userMng(userMng.GetCountUseri - 1) Then
                        Dim frm As New PMClase.msgErr("Reporniti din nou aplicatia, si cereti cheie de inregistrare pentru acest user!" & Chr(13) & Chr(10) _
                        & "Daca problema persista copiati si transmiteti serviciului tehnic mesajul de mai jos: Protectie - Eroare 14", _
                        "Inregistrarea aplicatiei a fost facuta de catre alt user de pe acest sistem")
                        frm.ShowDialog()
                        frm.Dispose()
                        If userMng.GetUserCurent > -1 Then userMng.DistrugUser(userMng.GetUserCurent)
                        userMng.salvezINI()
                        Return 0
                    End If
                Else
                    ' registru directorul in eroare - nu-i bai
                End If
            End If

        End If

        ' daca s-a sfarsit aici se afiseaza intrgul program si userul

        Return 2
    End Function

    ''' <summary>
    ''' Returns True only when the registration program existed, started and, after it closed, f
    ''' again reported 2.
    ''' </summary>
    Public Function Inregistrare() As Boolean
        If Not File.Exists(getCaleInregistrareEXE) Then
            System.Windows.Forms.MessageBox.Show("Inregistrarea aplicatiei nu poate fi facuta pentru ca lipseste fisierul " & getCaleInregistrareEXE)
            Return False
        End If

        Try
            System.Diagnostics.Process.Start(getCaleInregistrareEXE, getArgumente)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Aplicatia care realizeaza inregistrarea nu poate fi rulata. Eroare: " & ex.Message)
            Return False
        End Try

        ' Polls every 2.5 seconds until no process named InregistrareISCM remains, blocking the
        ' calling thread meanwhile.
        While InregistrareEXEpornit()
            System.Threading.Thread.Sleep(2500)
        End While

        If Not Me.f() = 2 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Lines that throw during decryption are skipped and lines that parse as "invalid" are
    ''' removed, so the count reflects only usable records. With no records, the registry is
    ''' consulted: this product's key (created if missing) and the WindocDeviz key (not created).
    ''' When only WindocDeviz holds a value, it is re-encrypted into this product's key and parsed.
    ''' With records present, this product's registry copy is appended only when none of them
    ''' matches the disk serial.
    ''' </summary>
    Private Function CitireContinutINI() As String
        Dim TextLine As String
        Dim caleRegCM As String
        Dim caleRegWindoc As String

        Dim userMng As UtilizatoriIni = UtilizatoriIni.GetInstance
        userMng.DistrugUseri()
        FileOpen(1, getStringCaleIni(), OpenMode.Input)   ' Openfile.
        Do While Not EOF(1)   ' Loop until end of file.
            TextLine = LineInput(1)   ' Read line into variable.
            If Not TextLine.Trim = "" Then
                Try
                    TextLine = decriptareInf(TextLine, passRijndaelINI)
                    userMng.creeazaUser(userMng.GetCountUseri)
                    If userMng.extrageInformatii(userMng.GetCountUseri - 1, TextLine) = "invalid" Then
                        userMng.DistrugUser(userMng.GetCountUseri - 1)
                    End If
                Catch ex As Exception

                End Try
            End If
        Loop
        FileClose(1)   ' Close file.
        caleRegCM = "Software\GarneTo\Construct Manager"
        caleRegWindoc = "Software\GarneTo\WindocDeviz"

        If userMng.GetCountUseri = 0 Then
            Dim CitireRegCM As String = CitireContinutRegConfig(caleRegCM)
            ' Called second, so when both keys hold a valid value TextLineDLL is left with this
            ' key's payload.
            Dim CitireRegWindoc As String = CitireContinutRegConfig(caleRegWindoc, False)

            ' eroare la citirea registrului
            If CitireRegCM = "nu exista" AndAlso CitireRegWindoc = "nu exista" Then
                Return "fisier INI gol"
                ' se citeste doar DLL - CM
            ElseIf CitireRegCM = "nu exista" AndAlso CitireRegWindoc = "registru cu date corecte" Then
                ' TextLineDLL here holds the WindocDeviz payload, so this copies it into this
                ' product's key with the registry password before parsing it.
                Call ScriereInReg("Software\GarneTo\Construct Manager", "Config", criptareInf(TextLineDLL, passRijndaelDLL))
                userMng.creeazaUser(userMng.GetCountUseri)
                If userMng.extrageInformatii(userMng.GetCountUseri - 1, TextLineDLL) = "invalid" Then userMng.DistrugUser(userMng.GetCountUseri - 1)
                If userMng.GetCountUseri = 0 Then
                    Return "fisier INI gol"
                Else
                    Return "fisier INI cu date corecte"
                End If
                ' se citeste doar CM
            ElseIf CitireRegCM = "registru cu date corecte" Then
                userMng.creeazaUser(userMng.GetCountUseri)
                If userMng.extrageInformatii(userMng.GetCountUseri - 1, TextLineDLL) = "invalid" Then userMng.DistrugUser(userMng.GetCountUseri - 1)
                If userMng.GetCountUseri = 0 Then
                    Return "fisier INI gol"
                Else
                    Return "fisier INI cu date corecte"
                End If
            End If
        Else ' avem users in ini
            ' unicul user trebuie sa fie numai de pe windowsul curent
            If userMng.GetCountUseri > 0 AndAlso verificUserConectat() = "negasit" Then
                Dim CitireRegCM As String = CitireContinutRegConfig(caleRegCM)
                If CitireRegCM = "nu exista" Then
                    Return "fisier INI cu date corecte"
                End If
                userMng.creeazaUser(userMng.GetCountUseri)
                If userMng.extrageInformatii(userMng.GetCountUseri - 1, TextLineDLL) = "invalid" Then userMng.DistrugUser(userMng.GetCountUseri - 1)
                Return "fisier INI cu date corecte"
            Else
                Return "fisier INI cu date corecte"
            End If
        End If

        Return "fisier INI gol"

    End Function

    ''' <summary>
    ''' Opens the key under HKEY_CURRENT_USER for writing and decrypts its "Config" value into
    ''' TextLineDLL. A missing key, an empty value and an undecryptable value all give "nu exista".
    ''' In the first case the key is created when creezIfNotE is True. In the last case the value is
    ''' reset to an empty string, so the next read finds it empty.
    ''' </summary>
    Private Function CitireContinutRegConfig(ByVal caleRegistru As String, Optional ByVal creezIfNotE As Boolean = True) As String

        Dim eroare As String = "Fisierul de configurare nu poate fi accesat - CitireContinutDLL ! Reporniti din nou aplicatia !." & Chr(13) & Chr(10) & _
            "Daca problema persista copiati si transmiteti serviciului tehnic mesajul de mai jos:"

        Dim CheieWindocRoot As RegistryKey
        CheieWindocRoot = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
        ' daca nu exista directorul programului in registrii se creeaza
        If CheieWindocRoot Is Nothing Then
            If creezIfNotE Then
                CheieWindocRoot = Registry.CurrentUser.CreateSubKey(caleRegistru)
                CheieWindocRoot.Close()
            End If

            Return "nu exista"
        End If
        ' GetValue with a default of "" makes a missing value look the same as an empty one.
        Dim continutRegistru As String = CheieWindocRoot.GetValue("Config", "")

        If continutRegistru = "" Then
            CheieWindocRoot.Close()
            Return "nu exista"
        End If
        Dim rez As String

        Try
            TextLineDLL = decriptareInf(continutRegistru, passRijndaelDLL)
            CheieWindocRoot.Close()
            rez = "registru cu date corecte"
        Catch ex As Exception
            CheieWindocRoot.SetValue("Config", "")
            CheieWindocRoot.Close()
            rez = "nu exista"
        End Try

        Return rez
    End Function


    ''' <summary>
    ''' Indexes by GetUserCurent throughout, so a current record must already be selected before
    ''' calling.
    ''' </summary>
    Public Shared Sub SalvareDateInINIsiDLL()

        Dim userMng As UtilizatoriIni = UtilizatoriIni.GetInstance

        'actualizare informatii in userMng
        userMng.DataCurenta(userMng.GetUserCurent) = Now.ToOADate
        userMng.VariantaApp(userMng.GetUserCurent) = frmPrincipal.versiuneAplicatie

        userMng.propagareInINI(userMng.GetUserCurent) ' salveaza in userMng
        userMng.salvezINI() ' salveaza in HDD pe IsDP.ini

        Dim infConcat As String = userMng.cumulareInformatii(userMng.GetUserCurent)

        ' The registry gets only the current record, encrypted with the registry password, while
        ' the file gets the whole list.
        Call ScriereInReg("Software\GarneTo\Construct Manager", "Config", criptareInf(infConcat, passRijndaelDLL))

    End Sub


    ''' <summary>
    ''' Opens the key for writing or creates it, then sets the named value; each failure is reported
    ''' in its own dialog, tagged 177 for creating the key and 188 for writing the value, instead of
    ''' being thrown.
    ''' </summary>
    Public Shared Sub ScriereInReg(ByVal caleRegistru As String, ByVal numeRegistru As String, ByVal valoare As String)

        Dim eroare As String = "Fisierul de configurare nu poate fi accesat - ScriereContinutDLL ! Reporniti din nou aplicatia !." & Chr(13) & Chr(10) & _
            "Daca problema persista copiati si transmiteti serviciului tehnic mesajul de mai jos:"

        Dim CheieWindocRoot As RegistryKey


        CheieWindocRoot = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
        ' daca nu exista directorul programului in registrii se creeaza
        If CheieWindocRoot Is Nothing Then
            Try
                CheieWindocRoot = Registry.CurrentUser.CreateSubKey(caleRegistru)
            Catch ex As Exception
                Dim frm As New PMClase.msgErr(eroare & " - Eroare 177", _
                "Registrii aplicatiei GarneTo Deviz Profesional nu pot fi editati!!")
                frm.ShowDialog()
                frm.Dispose()
            End Try
        End If
        Try
            CheieWindocRoot.SetValue(numeRegistru, valoare)
        Catch ex As Exception
            Dim frm As New PMClase.msgErr(eroare & " - Eroare 188", _
            "Registrii aplicatiei GarneTo Deviz Profesional nu pot fi editati!")
            frm.ShowDialog()
            frm.Dispose()
        End Try
        CheieWindocRoot.Close()

    End Sub


    ''' <summary>
    ''' Unlike the method of the same name in parametriiPM, this one shows a dialog and returns
    ''' "exit" when the disk serial cannot be read; a selected current record returns "gasit"
    ''' without reading the disk.
    ''' </summary>
    Public Function verificUserConectat() As String

        Dim c As New CriptareDecriptare
        Dim userMng As UtilizatoriIni = UtilizatoriIni.GetInstance
        If userMng.GetUserCurent > -1 Then
            Return "gasit"
        End If
        Dim serialHD As String = c.ExtragHDD()

        If serialHD = "Eroare 1" Then

            Dim frm As New PMClase.msgErr("Codul HardDisk-ului dvs. nu poate fi extrasa - verificUserConectat!" & Chr(13) & Chr(10) _
             & "Daca problema persista copiati si transmiteti serviciului tehnic mesajul de mai jos - Eroare 14", _
             "Rularea aplicatiei nu poate continua fara parametru HDD")
            frm.ShowDialog()
            frm.Dispose()
            Return "exit"
        End If

        Return userMng.cautHddCurent(serialHD)
    End Function

    ''' <summary>
    ''' Returns "Eroare" if reading the system directory throws; f also treats an empty result as a
    ''' failure.
    ''' </summary>
    Private Function CitireDirectorSystem() As String
        Dim sistemDirector As String

        Try
            sistemDirector = System.Environment.SystemDirectory
        Catch
            Return "Eroare"
        End Try
        Return sistemDirector

    End Function

    ''' <summary>
    ''' First creates an empty file when none exists, then proves read access by opening it with
    ''' FileAccess.Read; each step shows the same guidance, titled for creating or reading, and
    ''' returns False on failure.
    ''' </summary>
    Public Function VerificExistentaINIsiPermisiuneCitireINI() As Boolean
        Try
            If Not File.Exists(getStringCaleIni()) Then
                ' Create the file if it does not exist.
                Dim sw As StreamWriter
                sw = File.CreateText(getStringCaleIni())
                sw.Close()

            End If
        Catch ex As Exception
            Dim mesaj As String = "Incercati sa deschideti din nou aplicatia." & Chr(13) & Chr(10) & "Daca problema persista luati legatuta cu administratorul de sistem(retea) din firma dvs " & Chr(13) & Chr(10) & _
                      "si spuneti-i sa va seteze drepturi de citire/scriere pe directorul " & Chr(13) & Chr(10) & Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\")) & _
                      " inclusiv pe fisierele si directoarele continute." & Chr(13) & Chr(10) & "Daca nu aveti administrator de sistem contactati serviciului tehnic GarneTo si transmiteti mesajul de mai jos: - VerificExistentaINIsiPermisiuneCitireINI"
            Dim frm As New PMClase.msgErr(mesaj & " - Eroare 4", "Fisierul de configurare nu poate fi creat!")
            frm.ShowDialog()
            frm.Dispose()
            Return False
        End Try

        Try
            Dim tePomenesc As FileStream
            ' FileShare.Read lets other readers keep the file open during this check while still
            ' refusing writers.
            tePomenesc = System.IO.File.Open(getStringCaleIni(), FileMode.Open, FileAccess.Read, FileShare.Read)
            tePomenesc.Close()
            Return True
        Catch ex As Exception
            Dim mesaj As String = "Incercati sa deschideti din nou aplicatia." & Chr(13) & Chr(10) & "Daca problema persista luati legatuta cu administratorul de sistem(retea) din firma dvs " & Chr(13) & Chr(10) & _
                      "si spuneti-i sa va seteze drepturi de citire/scriere pe directorul " & Chr(13) & Chr(10) & Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\")) & _
                      " inclusiv pe fisierele si directoarele continute." & Chr(13) & Chr(10) & "Daca nu aveti administrator de sistem contactati serviciului tehnic GarneTo si transmiteti mesajul de mai jos: - VerificExistentaINIsiPermisiuneCitireINI"
            Dim frm As New PMClase.msgErr(mesaj & " - Eroare 4", "Fisierul de configurare nu poate fi citit!")
            frm.ShowDialog()
            frm.Dispose()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds an advice message but always returns "ok", so no registry permission is actually
    ''' tested.
    ''' </summary>
    Private Function areDrepturiCitireScriereInReg() As String
        Dim mesaj As String = "Contactati administratorul de retea din firma dumneavoastra." & Chr(13) & Chr(10) & _
                   "Si rugati-l sa va faca setarile necesare in drepturile de acces, astfel incat " & Chr(13) & Chr(10) & _
                   "sa permita aplicatiei sa poata sa faca modificari in registrul local (CURRENT_USER) - DrepturiAcces"
        Return "ok"
    End Function

    ''' <summary>
    ''' Encrypts the UTF-16 bytes of inf with the UTF-16 bytes of pass and writes each result byte
    ''' as two uppercase hex digits, e.g. 10 becomes "0A" and 255 "FF"; decriptareInf reverses this.
    ''' </summary>
    Public Shared Function criptareInf(ByVal inf As String, ByVal pass As String) As String
        Dim r As CRijndael = New CRijndael
        Dim tmp As String = ""
        Dim sir() As Byte
        Dim pasSir() As Byte
        Dim result() As Byte
        Dim i As Integer

        sir = System.Text.Encoding.Unicode.GetBytes(inf)


        pasSir = System.Text.Encoding.Unicode.GetBytes(pass)


        result = r.EncryptData(sir, pasSir)

        For i = 0 To UBound(result)
            ' Right("0" & Hex$(b), 2) pads single-digit values, so every byte takes exactly two
            ' characters, as the decoder's two-character stride requires.
            tmp = tmp & Right("0" & Hex$(result(i)), 2)
        Next

        Return tmp

    End Function
    Private Function decriptareInf(ByVal inf As String, ByVal pass As String) As String
        Dim r As CRijndael = New CRijndael
        Dim tmp As String = ""
        Dim sir() As Byte
        Dim result() As Byte
        Dim pasSir() As Byte
        Dim i As Integer, lng As Integer

        lng = Len(inf)
        ' Input must be even-length hex: "0AFF" sizes the array to two bytes, and Mid(inf, i, 2)
        ' at i = 1 and 3 fills indexes 0 and 1.
        ReDim sir(lng \ 2 - 1)
        For i = 1 To lng Step 2
            sir(i \ 2) = CByte("&H" + Mid(inf, i, 2))
        Next
        pasSir = System.Text.Encoding.Unicode.GetBytes(pass)

        result = r.DecryptData(sir, pasSir)
        tmp = System.Text.Encoding.Unicode.GetString(result)

        Return tmp

    End Function


    ''' <summary>
    ''' Matches the process name without its ".exe"; with no such process the function falls through
    ''' and returns the default False.
    ''' </summary>
    Private Function InregistrareEXEpornit() As Boolean

        If Process.GetProcessesByName("InregistrareISCM").Length > 0 Then

            Return True
        End If
    End Function

End Class
