' Runs the licence activation wizard form. On load it checks the caller's parameters. The user
' then moves between tab pages with Next, Back and Cancel, connects to or releases a network
' licence row from a grid, and writes or loads key files. A grid click either connects or
' disconnects at once, or flags a presence query and lets a timer poll the shared row until the
' occupant answers or enough ticks pass. A local key file is built by filling a typed dataset
' first and then zipping its XML, with schema, under a password; an archive is unzipped into
' memory and read back into the same dataset type. Strings are encrypted through clsFormatarePanel
' and the bytes are hex-encoded, and a small property class at the end carries installation ids
' and directory paths.
Imports System.Management
Imports System.Data.SqlClient
Imports System.Security.Principal
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Data.DataColumn
Imports Ionic.Zip
Imports Ionic.Zlib


Partial Public Class frmFormatareCheckBox
    Inherits Form

    ''' <summary>
    ''' Registry hive selector; HKCU is an alias with the same value 1 as CURRENT_USER, so both
    ''' names compare equal.
    ''' </summary>
    Private Enum HKEY_registru
        LOCAL_MACHINE = 0
        CURRENT_USER = 1
        HKCU = CURRENT_USER
    End Enum

    Public Enum ScopInregistrare
        LicentaServer = 0 'program pe server
        Licente = 1
        ExpirareLicentaUSB = 2
        ' start-up scopes set by the caller: a plain registration opens the licence page, an
        ' expired key the expiry page, and none opens the form on no page
        ModificaFormatari = Licente
        cheie_HASP_expirata = ExpirareLicentaUSB
        ''' <summary>
        ''' none is the only scope here with its own value, 3, distinct from the three base scopes.
        ''' </summary>
        none = 3
    End Enum

    ''' <summary>
    ''' The values are 1, 8 and 9, not a contiguous range, so code should test the names rather than
    ''' a numeric span.
    ''' </summary>
    Public Enum TipCheieActivare
        ActivareLicente = 1
        DezactivareCalculatoare = 8
        DezactivareLicente = 9
    End Enum

    ''' <summary>
    ''' The leading digit in each name repeats its numeric value, e.g. _5LicentaPeServer_Alege is 5,
    ''' so the names read directly as the codes returned.
    ''' </summary>
    Public Enum RezultatProtectie
        _0InchidereAplicatie = 0
        _1InregistrareNecesara = 1
        _2AplicatieInregistrata = 2
        _4VersiuneCheieIncompatibila = 4
        _5LicentaPeServer_Alege = 5
        _6LicentaPeServer_Ocupata = 6
        ' the caller's name for a passed check, and outcomes Protectie does not report
        aplicatii_3_module = _2AplicatieInregistrata
        NUL_1_module = 3
        NUL_User = 7
        CheiaHARD_expirata = 8
        fantoma = 9
    End Enum

    ''' <summary>
    ''' Package codes compared with AppDisp._CodPachet; only the professional package (12) has
    ''' modules with expiry dates.
    ''' </summary>
    Public Enum TipPachet
        Profesional_XP = 10
        ProfesionalBIM_XP = 11
        Profesional_9 = 12
    End Enum

#Region "Date generice"

    ''' <summary>
    ''' Any exception yields the literal "Eroare" instead of a path, so callers must test for that
    ''' text before using the result.
    ''' </summary>
    Private Function CitireDirectorSystem() As String
        Try
            Return System.Environment.SystemDirectory
        Catch
            Return "Eroare"
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the INI file exists, being created empty if needed, and can be opened
    ''' for reading; either failure shows a dialog naming the directory and returns False.
    ''' </summary>
    Private Function VerificExistentaINIsiPermisiuneCitireINI() As Boolean
        Dim calContinutINI$ = ""
        Try
            ' In setup mode the temporary INI path is used; otherwise the path is resolved from
            ' the calling application's code.
            If clsFormatareControl.DinSetup Then
                calContinutINI = clsFormatareControl.CaleTempIni
            Else
                calContinutINI = clsFormatareGrupBox.getStringCaleIni(_codAplicatieApelanta)
            End If
            If Not System.IO.File.Exists(calContinutINI) Then
                ' CreateText makes an empty file, and closing it at once releases the handle so
                ' the read probe below can open the same file.
                Dim file As System.IO.StreamWriter = System.IO.File.CreateText(calContinutINI)
                file.Close()
            End If
        Catch ex As Exception
            Dim mesaj$ = "Incercati sa deschideti din nou aplicatia." + vbCrLf + "Daca problema persista luati legatuta cu administratorul de sistem(retea) din firma dvs " + vbCrLf + _
                "si spuneti-i sa va seteze drepturi de citire/scriere pe directorul " + vbCrLf + _
                calContinutINI.Substring(0, calContinutINI.LastIndexOf("\")) + _
                " inclusiv pe fisierele si directoarele continute." + vbCrLf + _
                "Daca nu aveti administrator de sistem contactati serviciului tehnic GarneTo si transmiteti mesajul de mai jos" + _
                ": - VerificExistentaINIsiPermisiuneCitireINI"
            Dim frmFormatareMessageBox1 As New frmFormatareMessageBox(mesaj + " - Eroare 4", "Fisierul de configurare nu poate fi creat!")
            frmFormatareMessageBox1.ShowDialog()
            frmFormatareMessageBox1.Dispose()
            Return False
        End Try
        'citire si stergere(cu exceptia de ai fi creat)
        Try
            ' Opening with FileShare.Read and closing immediately only proves read access; no
            ' content is read.
            Dim fs As FileStream = File.Open(calContinutINI, FileMode.Open, _
       FileAccess.Read, FileShare.Read)
            fs.Close()
            Return True
        Catch ex As Exception
            Dim mesaj$ = "Incercati sa deschideti din nou aplicatia." + vbCrLf + "Daca problema persista luati legatuta cu administratorul de sistem(retea) din firma dvs " + vbCrLf + _
                "si spuneti-i sa va seteze drepturi de citire/scriere pe directorul " + vbCrLf + _
                calContinutINI.Substring(0, calContinutINI.LastIndexOf("\")) + _
                " inclusiv pe fisierele si directoarele continute." + vbCrLf + _
                "Daca nu aveti administrator de sistem contactati serviciului tehnic GarneTo si transmiteti mesajul de mai jos" + _
                ": - VerificExistentaINIsiPermisiuneCitireINI"
            Dim frmFormatareMessageBox1 As New frmFormatareMessageBox(mesaj + " - Eroare 4", "Fisierul de configurare nu poate fi citit!")
            frmFormatareMessageBox1.ShowDialog()
            frmFormatareMessageBox1.Dispose()
        End Try


        Return False
    End Function

    ''' <summary>
    ''' Returns "ok" in every case; the registry is not inspected here.
    ''' </summary>
    Private Function areDrepturiCitireScriereInReg() As String
        Dim mesaj As String = "Contactati administratorul de retea din firma dumneavoastra." + vbCrLf + _
        "Si rugati-l sa va faca setarile necesare in drepturile de acces, astfel incat " + vbCrLf + _
        "sa permita aplicatiei sa poata sa faca modificari in registrul local (CURRENT_USER)" + " - DrepturiAcces"

        Return "ok"
    End Function

    ''' <summary>
    ''' Encrypts the UTF-16 bytes of inf with the UTF-16 bytes of pass through
    ''' clsFormatarePanel.EncryptData and returns the cipher as hex, two uppercase digits per byte,
    ''' so the text is twice the cipher length.
    ''' </summary>
    Private Function criptareInf(ByVal inf As String, ByVal pass As String) As String
        Dim cls As New clsFormatarePanel
        Dim inf2 As Byte()
        Dim cript As Byte()
        Dim pass2 As Byte()
        Dim i As Integer
        Dim str As String

        str = ""
        inf2 = System.Text.Encoding.Unicode.GetBytes(inf)
        pass2 = System.Text.Encoding.Unicode.GetBytes(pass)
        cript = cls.EncryptData(inf2, pass2)
        'convertim in string hexa pentru a putea fi prelucrat si salvat
        For i = 0 To UBound(cript)
            ' Hex drops leading zeros, so "0" is prefixed and the last two characters kept: byte
            ' 10 gives "A", then "0A"; byte 255 gives "FFF" cut to "FF".
            str += Strings.Right("0" & Hex(cript(i)), 2)
        Next
        criptareInf = str
    End Function

    ''' <summary>
    ''' Reverses criptareInf: turns the hex text back into bytes, decrypts with the UTF-16 bytes of
    ''' the password and decodes the result as UTF-16; the password must match the one used to
    ''' encrypt.
    ''' </summary>
    Private Function decriptareInf(ByVal inf As String, ByVal pass As String) As String
        Dim cript As Byte()
        Dim cls As New clsFormatarePanel
        Dim decript As Byte()
        Dim pass2 As Byte()
        Dim i, j As Integer
        Dim str As String

        str = ""
        j = Len(inf)

        ' One byte per two hex characters: "0AFF" has length 4, so the array gets upper bound 1,
        ' that is two bytes.
        ReDim cript(j \ 2 - 1)

        For i = 1 To j Step 2
            ' i runs 1, 3, 5 and so on, so i \ 2 gives slots 0, 1, 2; the "&H"-prefixed text
            ' converts implicitly to a Byte, e.g. "&H0A" becomes 10.
            cript(i \ 2) = "&H" & Mid(inf, i, 2)
        Next

        pass2 = System.Text.Encoding.Unicode.GetBytes(pass)
        decript = cls.DecryptData(cript, pass2)

        str = System.Text.Encoding.Unicode.GetString(decript)
        decriptareInf = str
    End Function
#End Region

#Region "Eventuri form"
    ''' <summary>
    ''' Parameter validation must pass before MySetup and Formatari run; on failure the form closes
    ''' without being set up.
    ''' </summary>
    Private Sub MeLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not validareParametrii() Then
            MessageBox.Show("Aplicatia de activare este apelata de o aplicatie invalida!", "Aplicatia se inchide", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        MySetup()
        Formatari()
    End Sub

    ''' <summary>
    ''' Reacts only to the connection column of data rows. A connected row is released after
    ''' confirmation. For an unconnected row the handler first blocks a second connection, then
    ''' either offers to query the current occupant or connects directly.
    ''' </summary>
    Private Sub dgvLicentaNET50_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLicentaNET50.CellContentClick
        ' RowIndex is -1 for the header row, which has no bound data item.
        If e.RowIndex >= 0 Then
            If dgvLicentaNET50.Rows(e.RowIndex) Is Nothing Then
                Exit Sub
            End If
            If dgvLicentaNET50.Columns("colConectat_HASP_NET50").Index <> e.ColumnIndex Then
                Exit Sub
            End If
            ' All values come from the DataRow behind the grid row, so the edits below change the
            ' bound table and the grid shows them without a reload.
            Dim nrCrt As Integer = CType(CType(dgvLicentaNET50.Rows(e.RowIndex).DataBoundItem, DataRowView).Row("NrCrt"), Integer)
            Dim ConectatLaHASP As Boolean = CType(CType(dgvLicentaNET50.Rows(e.RowIndex).DataBoundItem, DataRowView).Row("Conectat"), Boolean)
            Dim numeLicenta$ = CType(dgvLicentaNET50.Rows(e.RowIndex).DataBoundItem, DataRowView).Row("NumeLicenta").trim
            Dim idCalc_conectat As String = clsFormatareCelulaGrid.getStringValue(CType(dgvLicentaNET50.Rows(e.RowIndex).DataBoundItem, DataRowView).Row("IDcalculatorConectat"))
            Dim numeCalc_conectat As String = clsFormatareCelulaGrid.getStringValue(CType(dgvLicentaNET50.Rows(e.RowIndex).DataBoundItem, DataRowView).Row("NumeCalculatorConectat")).Trim
            Dim dataOra_conectat As String = CType(dgvLicentaNET50.Rows(e.RowIndex).DataBoundItem, DataRowView).Row("DataOraLogin")
            Dim row As DataRow = CType(dgvLicentaNET50.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
            Dim clsCell As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
            Dim clsPanel As New clsFormatareRadioButton(_codAplicatieApelanta)

            If ConectatLaHASP Then 'deconectez de la aplicatia selectata
                If MessageBox.Show("Doriti sa va deconectati de la programul " & numeLicenta & " ?", _
                   "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The local row and the stored licence position and name are cleared only when
                    ' the disconnect call reports success; btnCancel then reads "OK" so that
                    ' closing returns DialogResult.OK.
                    If clsCell.deconectareUtilizator_HASP_NET50(nrCrt) Then 'daca viza  se realizeaza cu succes efectuez si modificarile necesare in nodul utilizatorului
                        clsCell.getPozitieLicentaInReg_NET50 = 0
                        clsCell.getNumeLicentaInReg_NET50 = ""
                        row("IDcalculatorConectat") = Convert.DBNull
                        row("NumeCalculatorConectat") = ""
                        row("DataOraLogin") = ""
                        row("Conectat") = False
                        btnCancel.Text = "OK"
                    End If
                Else
                    Exit Sub
                End If
            ElseIf Not ConectatLaHASP Then 'daca devizier doreste sa se conecteze la un program cu licenta mai verific inainte:
                ' The filter finds other rows already connected, e.g. for nrCrt 5 it is " conectat
                ' = True And nrCrt <>5"; any match refuses the new connection.
                If (DsLicentaServer1.LicentaNET50.Select(" conectat = True And nrCrt <>" & nrCrt).Length > 0) Then
                    MessageBox.Show("Sunteti conectat deja la alt program !" & vbCrLf & _
                                    "Va trebui sa va deconectati mai intai de la acel program.", "Atentie", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                Dim md5 As System.Security.Cryptography.MD5CryptoServiceProvider = New System.Security.Cryptography.MD5CryptoServiceProvider()
                Dim bytehash() As Byte
                Dim serialCurentUsb As Object
                ' The user name is hashed with MD5 (16 bytes, 24 Base64 characters) and only the
                ' first 5 Base64 characters are kept as a short id.
                bytehash = System.Text.Encoding.ASCII.GetBytes(Environment.UserName)
                bytehash = md5.ComputeHash(bytehash)
                Dim shortUserName As String = Convert.ToBase64String(bytehash).Substring(0, 5)

                ' The machine identity is the first partition serial, replaced by the short user
                ' id in remote mode.
                serialCurentUsb = clsPanel.getSerialFirstPartition
                If clsCell.getModDeLucru = clsFormatareCelulaGrid.moduriDeLucru.remote Then
                    serialCurentUsb = shortUserName.ToString
                End If
                Dim compName As String
                Dim numeLicentaPrescurtat As String
                ' Another station holds the row when its id is non-empty, parses to a non-zero
                ' number, has a computer name and differs from this identity; only then is the
                ' user offered a query to the occupant instead of a direct connection.
                If idCalc_conectat <> "" AndAlso _
                  clsFormatareCelulaGrid.getLongValue(idCalc_conectat) <> 0 AndAlso _
                  numeCalc_conectat <> "" AndAlso _
                  idCalc_conectat <> serialCurentUsb Then

                    If MessageBox.Show("Pe programul " & numeLicenta & " lucreaza utilizatorul de pe statia " & numeCalc_conectat & _
                                       IIf((Not String.IsNullOrEmpty(dataOra_conectat)), " de la ora " & dataOra_conectat, "").ToString & vbCrLf & _
                                       "Putem verifica daca acea persoana lucreaza in momentul de fata cu Deviz Profesional !" & vbCrLf & _
                                       "Doriti sa verificati?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

                        ' Flags the row as queried and resets the tick counter and the requested
                        ' row before the timer starts polling for the occupant's answer.
                        clsCell.setInterogarePrezenta_HASP_NET50(nrCrt, 1)
                        _nrMinAsteptate = 0
                        _nrCrtSolicitat = nrCrt
                        Me.timAsteptRaspunsOperator.Enabled = True
                        Me.Cursor = Cursors.WaitCursor
                    End If
                ElseIf (idCalc_conectat <> "" AndAlso _
                       clsFormatareCelulaGrid.getLongValue(idCalc_conectat) <> 0 AndAlso _
                       numeCalc_conectat <> "" AndAlso _
                       idCalc_conectat = serialCurentUsb) _
                       OrElse _
                       idCalc_conectat = "" OrElse _
                       clsFormatareCelulaGrid.getLongValue(idCalc_conectat) = 0 OrElse _
                       numeCalc_conectat = "" Then

                    'se conecteaza programul cu licenta selectata:

                    If MessageBox.Show("Doriti sa va conectati la programul " & numeLicenta & " ?", _
                                       "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                        ' Stores the computer name, or the Windows user name in remote mode, as
                        ' the holder's name.
                        compName = My.Computer.Name
                        If clsCell.getModDeLucru = clsFormatareCelulaGrid.moduriDeLucru.remote Then
                            compName = System.Environment.UserName
                        End If
                        If clsCell.conectareUtilizator_HASP_NET50(nrCrt, serialCurentUsb, compName) Then 'daca viza  se realizeaza cu succes efectuez si modificarile necesare in nodul utilizatorului
                            clsCell.getPozitieLicentaInReg_NET50 = nrCrt
                            numeLicentaPrescurtat = numeLicenta
                            ' The name saved in the stored licence field is limited to 20
                            ' characters, e.g. a 25-character name keeps its first 20.
                            If numeLicentaPrescurtat.Length > 20 Then
                                numeLicentaPrescurtat = numeLicentaPrescurtat.Substring(0, 20)
                            End If
                            clsCell.getNumeLicentaInReg_NET50 = numeLicentaPrescurtat
                            ' Fills the local row with the new connection so the grid reflects it
                            ' at once; btnNext is hidden because the wizard has nothing left to
                            ' advance to.
                            row("IDcalculatorConectat") = shortUserName.ToString
                            row("NumeCalculatorConectat") = compName
                            row("DataOraLogin") = Format(Now, "dd.MM.yyyy hh:mm")
                            row("Conectat") = True
                            btnCancel.Text = "OK"
                            btnNext.Visible = False
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Polls the row queried in the grid handler. The first tick only counts. Each later tick reads
    ''' the presence flag, where 0 stops the wait. Otherwise the tick is counted, and from the third
    ''' count on a connection is attempted.
    ''' </summary>
    Private Sub timAsteptRaspunsOperator_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAsteptRaspunsOperator.Tick
        ' A requested row of 0 is replaced by row 1 before polling.
        If _nrCrtSolicitat = 0 Then
            _nrCrtSolicitat = 1
        End If
        ' Trace: counter 0 becomes 1 on the first tick with no check; the second tick checks and
        ' makes it 2; the third tick checks, makes it 3 and tries to connect.
        If _nrMinAsteptate = 0 Then
            _nrMinAsteptate += 1
        ElseIf _nrMinAsteptate > 0 Then
            'verific daca are raspuns de la operator(ma conectez la programul solicitat. trebuie doar ca timAsteptRaspunsOperator() sa fie false!)
            Dim clsCell As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
            Dim clsPanel As New clsFormatareRadioButton(_codAplicatieApelanta)
            ' Reads the row's presence flag as Int64 through clsCell for the requested row.
            Dim valoarePrezenta As Object = clsCell.getInterogarePrezenta_HASP_NET50(Nothing, Type.GetType("System.Int64"), _
                                                                                      _nrCrtSolicitat, True)
            ' A presence value of 0 means the occupant answered that they are still working, so
            ' the timer stops and the user is told which station holds the program.
            If valoarePrezenta = 0 Then 'lucreaza, deci nu pot prelua program
                Me.timAsteptRaspunsOperator.Enabled = False
                Dim numeCalcConect As String = clsCell.getNumeCalculatorConectat_HASP_NET50(Nothing, Type.GetType("System.String"), _
                                                                                            _nrCrtSolicitat, True)
                Me.Cursor = Cursors.Default
                MessageBox.Show("Programul respectiv este folosit de devizierul de pe statia " & numeCalcConect & vbCrLf & _
                                "Alegeti alt program din lista!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            _nrMinAsteptate += 1
            If _nrMinAsteptate >= 3 Then 'timp de asteptare... in minute
                'mai verific o data, ca sa fiu sigur ca ultimul a renuntat, si ma conectez la acest program cu licenta

                Dim md5 As System.Security.Cryptography.MD5CryptoServiceProvider = New System.Security.Cryptography.MD5CryptoServiceProvider()
                Dim bytehash() As Byte
                Dim serialCurentUsb As Object
                bytehash = System.Text.Encoding.ASCII.GetBytes(Environment.UserName)
                bytehash = md5.ComputeHash(bytehash)
                Dim shortUserName As String = Convert.ToBase64String(bytehash).Substring(0, 5)

                serialCurentUsb = clsPanel.getSerialFirstPartition
                If clsCell.getModDeLucru = clsFormatareCelulaGrid.moduriDeLucru.remote Then
                    serialCurentUsb = shortUserName.ToString
                End If
                Dim compName As String = My.Computer.Name
                If clsCell.getModDeLucru = clsFormatareCelulaGrid.moduriDeLucru.remote Then
                    compName = System.Environment.UserName
                End If
                ' If the connect call fails, the timer stays enabled, and since the counter stays
                ' at 3 or more, the next tick checks presence again and retries.
                If clsCell.conectareUtilizator_HASP_NET50(_nrCrtSolicitat, serialCurentUsb, compName) Then
                    Me.timAsteptRaspunsOperator.Enabled = False
                    Me.Cursor = Cursors.Default
                    clsCell.getPozitieLicentaInReg_NET50 = _nrCrtSolicitat
                    Dim numeLicentaPrescurtat As String
                    ' Looks the row up by NrCrt in the dataset; indexing (0) throws if no row
                    ' matches.
                    Dim rndUpdate As DataRow = DsLicentaServer1.LicentaNET50.Select(" NrCrt=" & _nrCrtSolicitat)(0)
                    numeLicentaPrescurtat = rndUpdate("NumeLicenta")
                    If numeLicentaPrescurtat.Length > 20 Then
                        numeLicentaPrescurtat = numeLicentaPrescurtat.Substring(0, 20)
                    End If
                    clsCell.getNumeLicentaInReg_NET50 = numeLicentaPrescurtat
                    rndUpdate("IDcalculatorConectat") = serialCurentUsb.ToString
                    rndUpdate("NumeCalculatorConectat") = compName
                    rndUpdate("DataOraLogin") = Format(Now, "dd.MM.yyyy hh:mm")
                    rndUpdate("Conectat") = True
                    MessageBox.Show("Conectare cu succes!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    btnCancel.Text = "OK"
                    btnNext.Visible = False
                End If
            End If
        End If
    End Sub

#Region "Fisier cheie Locala"
    ''' <summary>
    ''' The chosen folder goes into the text box first because generezFisierCheieLocalaZIP reads the
    ''' target folder from it; the box is then overwritten with the full file path.
    ''' </summary>
    Private Sub btnGenerareFisierCheieLocala_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerareFisierCheieLocala.Click
        fbdCheieLocala.SelectedPath = "C:\"
        fbdCheieLocala.ShowNewFolderButton = True
        If fbdCheieLocala.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtFisierCheieLocala.Text = fbdCheieLocala.SelectedPath
            Dim clsCell As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
            'generez dataset-ul
            generezDataSet()
            Dim calFisierLocal As String = generezFisierCheieLocalaZIP(clsCell.getID_HASP(Type.GetType("System.Int64")))
            Me.txtFisierCheieLocala.Text = calFisierLocal
        End If
    End Sub

    Private Sub btnIncarcaFisierCheieActivare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncarcaFisierCheieActivare.Click
        Me.ofdFisierCheieActivare.InitialDirectory = "c:\"""
        Me.ofdFisierCheieActivare.Multiselect = False
        Me.ofdFisierCheieActivare.Filter = "GarneTo fisier cheie activare|*.isfca"
        Me.ofdFisierCheieActivare.Title = "Selectat fisierul cheie activare"
        Me.ofdFisierCheieActivare.FileName = ""
        If Me.ofdFisierCheieActivare.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtFisierCheieActivare.Text = Me.ofdFisierCheieActivare.FileName
            'toate verificarile se vor face in metoda Next
        End If
    End Sub

    ''' <summary>
    ''' Builds a fresh one-row dsCheieHasp holding the source, the key type, the licence serial, the
    ''' encoded date and time, and the key's MAIN and LICENSE memory bytes; it returns True as an
    ''' Object because no return type is declared.
    ''' </summary>
    Private Function generezDataSet()
        Dim clsCell As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance

        Dim nou As DataRow
        _dsFisierCheieLocala = New dsCheieHasp
        nou = _dsFisierCheieLocala.CheieHasp.NewRow
        nou("Sursa") = "fisier local"
        If clsCell.getTipHASP = clsFormatareCelulaGrid.tipuriHASP.server Then
            nou("TipHASP") = "HASP pe server"
        Else
            nou("TipHASP") = "HASP pe statie"
        End If
        nou("SerieLicenta") = clsCell.getID_HASP(Type.GetType("System.Int64"))
        ' The date is the whole OLE Automation day number padded to five digits; the time is the
        ' day fraction times 100000, e.g. noon (0.5) gives "50000" and 06:00 (0.25) gives "25000".
        Dim dataCriptata$ = Format(Fix(Now.ToOADate), "00000")
        Dim oraCriptata$ = Format((CDec(Now.ToOADate) - CDec(Fix(Now.ToOADate))) * 100000, "00000")
        nou("DataFisier") = dataCriptata
        nou("OraFisier") = oraCriptata
        nou.Item("MemoriaMAIN") = clsCell.getArrBytesMain
        nou.Item("MemoriaLICENSE") = clsCell.getArrBytesLicense()
        _dsFisierCheieLocala.CheieHasp.Rows.Add(nou)

        Return True
    End Function

    ''' <summary>
    ''' Writes FisierCheieLocala.isfcl into the folder named in txtFisierCheieLocala and returns its
    ''' full path. A missing folder is created first, and an older file is deleted so Save writes a
    ''' new archive.
    ''' </summary>
    Private Function generezFisierCheieLocalaZIP(ByVal serieLicenta As String) As String
        Dim calFisier$ = Me.txtFisierCheieLocala.Text & "\FisierCheieLocala.isfcl"
        Dim myinfoDestination As New System.IO.FileInfo(Application.StartupPath & "\FisierCheieLocala.xml")
        If Not System.IO.Directory.Exists(Me.txtFisierCheieLocala.Text) Then
            System.IO.Directory.CreateDirectory(Me.txtFisierCheieLocala.Text)
        End If
        If System.IO.File.Exists(calFisier) Then
            System.IO.File.Delete(calFisier)
        End If

        Dim gi As New clsGetIt
        Dim zip1 As Ionic.Zip.ZipFile = New Ionic.Zip.ZipFile
        zip1.CompressionLevel = CompressionLevel.BestCompression
        ' The serial goes into the archive comment, which zip stores unencrypted and readable
        ' without the password.
        zip1.Comment = serieLicenta
        zip1.Password = gi.getId(11)
        ' AddEntry with a write delegate defers the content: WriteEntry runs during Save, so
        ' _dsFisierCheieLocala must already be filled.
        zip1.AddEntry("FisierCheieLocala.xml", AddressOf Me.WriteEntry)
        zip1.Save(calFisier)
        zip1.Dispose()

        Return calFisier
    End Function

    Private Sub WriteEntry(ByVal name As String, ByVal output As System.IO.Stream)
        ' WriteSchema embeds the schema so that ReadXml with ReadSchema can rebuild the typed
        ' tables.
        _dsFisierCheieLocala.WriteXml(output, XmlWriteMode.WriteSchema)
    End Sub
#End Region

    ''' <summary>
    ''' Reads the first entry of a password-protected zip into a MemoryStream, left positioned at
    ''' its end. After showing a message it returns Nothing when the library reports "Invalid
    ''' password"; with no entry the stream is empty.
    ''' </summary>
    Public Function ExtractArchiveInMemorie(ByVal caleArhiva As String, Optional ByVal parola As String = "PAROLA_ARHIVA") As MemoryStream
        Dim memoryStream As MemoryStream = New MemoryStream
        Dim memorybw As BinaryWriter = New BinaryWriter(memoryStream)
        Dim zipStream As New IO.FileStream(caleArhiva, FileMode.Open, FileAccess.Read, FileShare.Read)
        Dim zin As New ICSharpCode.SharpZipLib.Zip.ZipInputStream(zipStream)

        Dim numeArhiva = System.IO.Path.GetFileNameWithoutExtension(caleArhiva)
        Dim calea = System.IO.Path.GetDirectoryName(caleArhiva) + "\" + numeArhiva
        zin.Password = parola
        Dim theEntry As ICSharpCode.SharpZipLib.Zip.ZipEntry = zin.GetNextEntry

        If Not theEntry Is Nothing Then
            While System.IO.File.Exists(calea + ".xml")
                calea = calea + "1"
            End While
            calea = calea & ".xml"
            Dim size As Integer
            ' VB sizes arrays by upper bound, so data holds 2049 bytes and each Read takes at most
            ' that many.
            Dim data(2048) As Byte
            Do
                Try
                    size = zin.Read(data, 0, data.Length)
                Catch exSystem As SystemException
                    If exSystem.Message = "Invalid password" Then
                        MessageBox.Show("Fisierului primit nu respecta regula 0 de integritate !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return Nothing
                    End If
                End Try
                ' A Read of 0 bytes marks the end of the entry and ends the loop.
                If size > 0 Then
                    memorybw.Write(data, 0, size)
                Else
                    Exit Do
                End If
            Loop While size > 0
        End If
        Return memoryStream
    End Function

    ''' <summary>
    ''' Rewinds the extracted stream and loads it as XML with XmlResolver set to Nothing, so no
    ''' external resources are fetched. The XML text, with its embedded schema, is then read into a
    ''' new dsCheieHasp.
    ''' </summary>
    Public Function ReturnDatasetContinutXML(ByVal calearhiva As String, ByVal parolaArhiva As String) As dsCheieHasp
        Dim memoryStream As MemoryStream = ExtractArchiveInMemorie(calearhiva, parolaArhiva)
        Dim memorybr As BinaryReader = New BinaryReader(memoryStream)
        memoryStream.Seek(0, SeekOrigin.Begin)

        Dim vDoc As New XmlDocument
        vDoc.XmlResolver = Nothing
        vDoc.Load(memoryStream)
        Dim sr = New StringReader(vDoc.InnerXml)
        Dim myDataset As New dsCheieHasp
        myDataset.ReadXml(sr, XmlReadMode.ReadSchema)
        memorybr.Close()
        Return myDataset
    End Function
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        metodaBtnNext()
    End Sub
    ''' <summary>
    ''' On the initial, computers and server-licence pages, a Next button labelled "Finish" runs
    ''' OK() instead of advancing; on any other label or page the current page must validate before
    ''' NextPage(0).
    ''' </summary>
    Private Sub metodaBtnNext()
        Me.Cursor = Cursors.WaitCursor
        If tabRegister.SelectedTab Is pagInitiala _
            OrElse tabRegister.SelectedTab Is pagCalculatoare _
            OrElse tabRegister.SelectedTab Is pagLicentaPeServer Then
            If btnNext.Text = "Finish" Then
                OK()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        If validarePagina() Then
            NextPage(0)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        BackPagina()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        metodaBtnCancel()
    End Sub
    ''' <summary>
    ''' For a server key, user slot 0 is rebuilt (destroyed first when any users exist) and the key
    ''' data re-read before closing. DialogResult.OK is set only when a successful connect or
    ''' disconnect has relabelled btnCancel "OK".
    ''' </summary>
    Private Sub metodaBtnCancel()
        Dim cls As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        If cls.getTipHASP = clsFormatareCelulaGrid.tipuriHASP.server Then
            If cls.GetCountUseri > 0 Then
                cls.distrugUser(0)
            End If
            cls.creeazaUser(0)
            cls.extrageInformatii_CheieHARD(0, New Byte() {}, True)
            If Me.btnCancel.Text = "OK" Then
                DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the page in the default browser through the shell.
    ''' </summary>
    Private Sub btnSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendEmail.Click
        System.Diagnostics.Process.Start("http://crm.vendor.example:5556/Account/Password?")
    End Sub

    ''' <summary>
    ''' Opens the account registration page in the default browser through the shell.
    ''' </summary>
    Private Sub btnCreareCont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreareCont.Click
        System.Diagnostics.Process.Start("https://crm.vendor.example/Account/Register?")
    End Sub

    ''' <summary>
    ''' Each of the three radio handlers shows its matching inner tab and reformats the activation
    ''' page; CheckedChanged also fires when a button becomes unchecked.
    ''' </summary>
    Private Sub rbtOnNet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtOnNet.CheckedChanged
        tabTelOnline.SelectedTab = pagOnline
        formatarePagina(Me.pagActivareDezactivareTelOnline.Name, True)
    End Sub

    Private Sub rbtOffNet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtOffNet.CheckedChanged
        tabTelOnline.SelectedTab = pagOffline
        formatarePagina(Me.pagActivareDezactivareTelOnline.Name, True)

    End Sub

    Private Sub rbtTel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtTel.CheckedChanged
        tabTelOnline.SelectedTab = pagTel
        formatarePagina(Me.pagActivareDezactivareTelOnline.Name, True)
    End Sub
    ''' <summary>
    ''' An empty DataError handler stops the grid from showing its default error dialog for bad cell
    ''' values.
    ''' </summary>
    Private Sub dgvLicente_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvLicente.DataError
    End Sub

#End Region

    ''' <summary>
    ''' Every change of tab, including changes made from code, records an undo step.
    ''' </summary>
    Private Sub tabRegister_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabRegister.SelectedIndexChanged
        Me.RecordUndo()
    End Sub
    ''' <summary>
    ''' One handler serves all five buttons and maps the sender's name to positions 1 to 5. The
    ''' position is kept, and the wizard moves to that page, only if validareCalculatorRenuntare
    ''' accepts it.
    ''' </summary>
    Private Sub btnRenuntCalculator1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenuntCalculator1.Click, btnRenuntCalculator5.Click, btnRenuntCalculator4.Click, btnRenuntCalculator3.Click, btnRenuntCalculator2.Click
        Dim poz As Integer = 0
        Dim butonApasat As String = CType(sender, Button).Name
        If butonApasat = Me.btnRenuntCalculator1.Name Then
            poz = 1
            _pozCalculatorRenuntare = poz
        ElseIf butonApasat = Me.btnRenuntCalculator2.Name Then
            poz = 2
        ElseIf butonApasat = Me.btnRenuntCalculator3.Name Then
            poz = 3
        ElseIf butonApasat = Me.btnRenuntCalculator4.Name Then
            poz = 4
        ElseIf butonApasat = Me.btnRenuntCalculator5.Name Then
            poz = 5
        End If
        'la renuntare la calculator se poate activa din nou programul, pe un numar limitat de zile
        'metoda verifica daca licenta face parte din grupuri de activare(aplicatai si versiuni) si afiseaza numarul de zile ramase pana la blocarea licentei  
        If validareCalculatorRenuntare(poz) Then
            _pozCalculatorRenuntare = poz
            NextPage(poz)
        End If
    End Sub
    ''' <summary>
    ''' Opens a web page in the default browser through the shell.
    ''' </summary>
    Private Sub btnEchipaGarneto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("https://www.vendor.example/echipa")
    End Sub
End Class

''' <summary>
''' A plain property bag: a list of Long installation ids, created empty by the constructor, and
''' five directory paths that start as Nothing.
''' </summary>
Public Class InformatiiUninstall
    Private _instalari As List(Of Long)
    Private _directorGarneTo, _directorWDD, _directorPM, _directorCE, _directorInreg As String
    Sub New()
        _instalari = New List(Of Long)
    End Sub
    ''' <summary>
    ''' The setter replaces the whole list rather than copying into it, so callers share the list
    ''' they assign.
    ''' </summary>
    Public Property Instalari As List(Of Long)
        Get
            Return _instalari
        End Get
        Set(value As List(Of Long))
            _instalari = value
        End Set
    End Property
    Public Property DirectorGarneTo As String
        Get
            Return _directorGarneTo
        End Get
        Set(value As String)
            _directorGarneTo = value
        End Set
    End Property

    Public Property DirectorWDD As String
        Get
            Return _directorWDD
        End Get
        Set(value As String)
            _directorWDD = value
        End Set
    End Property
    Public Property DirectorPM As String
        Get
            Return _directorPM
        End Get
        Set(value As String)
            _directorPM = value
        End Set
    End Property
    Public Property DirectorCE As String
        Get
            Return _directorCE
        End Get
        Set(value As String)
            _directorCE = value
        End Set
    End Property

    Public Property DirectorInreg As String
        Get
            Return _directorInreg
        End Get
        Set(value As String)
            _directorInreg = value
        End Set
    End Property
End Class
