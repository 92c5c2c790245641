' Handles registration and licence activation: it reads registry values and per-user settings,
' queries a MySQL database through the shared myCommand, and checks activation keys typed in by
' phone, fetched online, or loaded from an activation file. MySetup picks the starting tab from
' _ScopInregistrare, runs Protectie and fills the licence table _dtLicente. validarePagina then
' dispatches on the selected tab to the validators, which update AppDisp, the key memories and the
' register flag. validareConexiuneInternet must open cnnMySQL and bind myCommand before
' getCodAlocat or getCod run. _dsFisierCheieLocala must already be loaded before an activation
' file can pass its integrity rules.
Imports Microsoft.Win32
Imports System.IO
Imports MySql.Data.MySqlClient

Partial Public Class frmFormatareCheckBox
    Inherits System.Windows.Forms.Form

    ' (componente adaugate dinamic)

    ' (in functie de tipul datelor necesare (incomplete sau normale) se va face inregistrarea)

    ' codul aplicatiei apelante (valability activation - 1)

#Region "Locatii specifice pentru fisiere - chei registru"

    ''' <summary>
    ''' Returns the marker "nedefinit" when there is no current user (GetUserCurent is -1) or when
    ''' the stored path for that user is empty, so callers can test one value instead of two
    ''' conditions.
    ''' </summary>
    Public Function getCaleaBDserverDeconectat() As String
        Dim clsG As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
        If clsG.GetUserCurent = -1 Then Return "nedefinit"
        If clsG.CaleaBDserverDeconectat(clsG.GetUserCurent) = "" Then Return "nedefinit"
        Return clsG.CaleaBDserverDeconectat(clsG.GetUserCurent)
    End Function

#End Region

    ''' <summary>
    ''' Builds the local key text. For PachetISDP_02 at position 0, it first copies the checkbox
    ''' choice of each installed licence into AppDisp, then generates the key from that state. Any
    ''' other package yields an empty string.
    ''' </summary>
    Private Function getCheieLocala(Optional pozitieCalculator As Integer = 0) As String

        ' ///// (1) se activeaza aplicatiile incluse in pachet in baza de date         
        If AppDisp._CodPachet = clsFormatareTree.CodPachete.PachetISDP_02 AndAlso pozitieCalculator = 0 Then
            ' Only rows marked Installed are pushed into AppDisp, so rows that are not installed
            ' keep whatever _Activ state AppDisp already had.
            For Each dr As DataRow In _dtLicente.Select("Stare='Instalat'")
                ' The property is found by name at run time: the enum name of Cod plus "_Activ".
                ' For example, a code whose enum name is X sets AppDisp.X_Activ. Renaming an enum
                ' member or property without the other fails only when this line runs.
                CallByName(AppDisp, CType(CInt(dr("Cod")), clsFormatareTree.CodAplicatiiDisponibile_PachetISDP_02).ToString() + "_Activ", CallType.Set, IIf(CType(dr("ActivezDezactivez"), Boolean), clsFormatareCelulaGrid.StatutCheieHARD.Prezent, clsFormatareCelulaGrid.StatutCheieHARD.Absent))
            Next
        End If
        ' ///// (1)

        ' ///// (2) se obtine continutul cheii de activare/dezactivare selectiva
        Dim frmC As New clsFormatareRadioButton(_codAplicatieApelanta)
        ' Starts empty so that packages without a case in the Select below return "".
        Dim continutCheie As String = ""

        ' generareCheieLocalaISDP reads the _Activ flags set in step (1), so step (1) must run
        ' before this call.
        Select Case AppDisp._CodPachet
            Case clsFormatareTree.CodPachete.PachetISDP_02 : continutCheie = frmC.generareCheieLocalaISDP(AppDisp, _tipCheieActivare)
        End Select
        ' ///// (2)

        Return continutCheie
    End Function

    Private Function getCodAlocat(ByVal judet As String) As Integer

        ' (1) se preia reprezentantul cui se aloca noul client

        Dim Query As String = "SELECT ReprezentantJudet.codUser " & _
                              "FROM ReprezentantJudet INNER JOIN judete ON ReprezentantJudet.id = judete.id " & _
                              "WHERE (((judete.judet)=@judet))"

        ' myCommand is shared with getCod and gets its connection from validareConexiuneInternet,
        ' so that method must have opened cnnMySQL first.
        myCommand.CommandText = Query
        ' Parameters are cleared before and after the query so that leftovers from other queries
        ' on the shared command are not sent again.
        myCommand.Parameters.Clear()
        myCommand.Parameters.AddWithValue("@judet", judet)
        Dim obj As Object = myCommand.ExecuteScalar
        myCommand.Parameters.Clear()

        ' A DBNull or non-numeric result falls back to code 1 rather than failing. A database
        ' error is not caught here and reaches the caller.
        If IsDBNull(obj) Then Return 1
        If Not IsNumeric(obj) Then Return 1

        Return CType(obj, Integer)
        ' ///// (1)
    End Function

    ''' <summary>
    ''' Returns the next free value of a column: MAX + 1, 1 for an empty table (MAX gives DBNull),
    ''' and -1 after showing a message if the query fails. Callers must treat -1 as an error.
    ''' </summary>
    Private Function getCod(ByVal camp As String, ByVal tabel As String) As Long
        ' Column and table names are joined directly into the SQL text, so callers must pass known
        ' identifiers.
        myCommand.CommandText = "SELECT MAX(" & camp & ") FROM " & tabel
        Try

            Dim obj As Object = myCommand.ExecuteScalar

            If Not IsDBNull(obj) Then
                getCod = CType(obj, Long) + 1
            Else
                getCod = 1
            End If

        Catch ex As Exception
            MessageBox.Show("Probleme privind conexiunea. Contactati serviciul tehnic GarneTo - 0200 00.00.00")
            getCod = -1
        End Try
    End Function

#Region " Pagina 4 - initiala 3 "

    ' pagina de informatii initiale cu privire la inregistrare
    Private Sub MySetup()

        ' Counts the running processes named InregistrareISCM. More than one means another copy is
        ' already open, so the form closes before any setup.
        Dim intP As Int32 = Process.GetProcessesByName("InregistrareISCM").Length

        If intP > 1 Then
            MessageBox.Show("Aplicatia InregistrareISCM este deschisa deja! Nu puteti deschide de doua ori aplicatia InregistrareISCM!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End If

        ' The release label adds the "GRATUIT" suffix only in the demo build. Alpha and beta are
        ' checked in that order, so alpha wins if both flags are set.
        If clsFormatareControl.Demo Then
            If clsFormatareControl.Alfa Then
                lblReleased.Text = clsFormatareControl.VariantaString & "GRATUIT alfa"
            ElseIf clsFormatareControl.Beta Then
                lblReleased.Text = clsFormatareControl.VariantaString & "GRATUIT beta"
            Else
                lblReleased.Text = clsFormatareControl.VariantaString
            End If
        Else
            If clsFormatareControl.Alfa Then
                lblReleased.Text = clsFormatareControl.VariantaString & " alfa "
            ElseIf clsFormatareControl.Beta Then
                lblReleased.Text = clsFormatareControl.VariantaString & " beta "
            Else
                lblReleased.Text = clsFormatareControl.VariantaString
            End If
        End If

        Dim clsG As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()

        ' (1) verificarile in functie de scopul formularului 
        If _ScopInregistrare = ScopInregistrare.LicentaServer Then
            formatarePagina(pagLicentaPeServer.Name, True)
            tabRegister.SelectedTab = pagLicentaPeServer

            ' verificarea protectiei
            If Protectie() = RezultatProtectie._0InchidereAplicatie Then
                ' Exit Sub stops the rest of setup, such as filling pages and the header, from
                ' running on a form that is closing.
                Me.Close()
                Exit Sub
            End If

            ' The server-licence page is shown and filled only after the protection check has
            ' passed.
            fillContinutLicentaNET50()

        ElseIf _ScopInregistrare = ScopInregistrare.Licente Then

            tabRegister.SelectedTab = pagInitiala

            ' verificarea protectiei
            If Protectie() = RezultatProtectie._0InchidereAplicatie Then
                Me.Close()
                Exit Sub
            End If

            ' fillLicente fills _dtLicente. The header step below and getCheieLocala read that
            ' table.
            fillLicente(True)

        ElseIf _ScopInregistrare = ScopInregistrare.ExpirareLicentaUSB Then

            ' In the licence-expiry case the licence table is filled before the expiry page is
            ' formatted and selected.
            fillLicente(True)

            formatarePagina(pagExpirareLicenta.Name, True)
            tabRegister.SelectedTab = pagExpirareLicenta
        End If
        ' ///// (1)


        ' (2) informatii de antet 
        Select Case AppDisp._CodPachet
            Case clsFormatareTree.CodPachete.PachetISDP_02
                Const NotDefinedStr As String = "necunoscuta"
                ' Stays "necunoscuta" only if neither source below provides a version.
                Dim VersiuneStr As String = NotDefinedStr

                ' Takes the version from the first installed licence row. With no such row it
                ' reads VersiuneDDStr from the uninstall registry key instead.
                If _dtLicente.Rows.Count > 0 AndAlso _dtLicente.Select("Stare='Instalat'").Length > 0 Then
                    VersiuneStr = _dtLicente.Select("Stare='Instalat'")(0)("Versiune")
                    lblVersiuneBanner.Text = " Versiunea " & VersiuneStr
                Else
                    VersiuneStr = clsFormatareCheckBox.regKey_Uninstall_Value("VersiuneDDStr").Trim()
                    lblVersiuneBanner.Text = " Versiunea " & VersiuneStr
                End If


                Dim clsGrid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()

                ' The serial number is shown only when the key status is Prezent. Otherwise the
                ' status name is shown in brackets.
                lblMesajInformativ.Text = "Versiune :   " & VersiuneStr & vbNewLine &
                                          "Serie licenta USB :   " & IIf(clsGrid.getStatutCheieHASP = clsFormatareCelulaGrid.StatutCheieHARD.Prezent, clsGrid.getID_HASP(Type.GetType("System.Int64")).ToString(), "[ " & clsGrid.getStatutCheieHASP.ToString() & " ]")
        End Select
        ' ///// (2)


    End Sub
#End Region

    Private Sub Formatari()
        ' The window title comes from the package name in AppDisp.
        Text = AppDisp._NumePachet

        Label36.Height = 21
        lblCortina.Height = 24

        '  fac butonul invizibil pentru modul administrator
        If clsDrepturiAplicatie.tipAplicatie = clsDrepturiAplicatie.tipuriAplicatie.Cloud AndAlso Environment.UserName <> "Administrator" Then
            ' In the Cloud application type, btnNext is hidden and disabled for every Windows user
            ' except one named exactly "Administrator".
            btnNext.Visible = False
            btnNext.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Removes all spaces, then splits the key into space-separated groups of nrCifre characters,
    ''' with a shorter last group. For example, "1234 5678901234" with nrCifre = 6 becomes "123456
    ''' 789012 34". An empty input gives "". nrCifre is expected to be greater than zero.
    ''' </summary>
    Public Function FormatareCheieNumeric(ByVal CheieNeformatata As String, ByVal nrCifre As Integer) As String
        Dim strCheieNumericaNEformatata As String = ""

        Dim contor As Integer = 0

        ' Spaces are removed first, so re-formatting an already grouped key gives the same
        ' grouping.
        CheieNeformatata = CheieNeformatata.Replace(" ", "")

        Do Until contor >= CheieNeformatata.Length
            ' A full group is taken while at least nrCifre characters remain. Otherwise the
            ' remainder becomes the final group.
            If CheieNeformatata.Length - contor >= nrCifre Then
                strCheieNumericaNEformatata = strCheieNumericaNEformatata & " " & _
                                         CheieNeformatata.Substring(contor, nrCifre)
                contor += nrCifre
            Else
                strCheieNumericaNEformatata = strCheieNumericaNEformatata & " " & _
                                         CheieNeformatata.Substring(contor, _
                                         CheieNeformatata.Length - contor)
                ' This sets contor to the string length, which ends the loop after the last group.
                contor += CheieNeformatata.Length - contor
            End If
        Loop

        ' Trim drops the leading space added before the first group.
        Return strCheieNumericaNEformatata.Trim
    End Function

    ' IMPORTANT - procedura este comuna ambelor forme
    Private Function validarePagina() As Boolean

        ' Validates the currently selected tab and returns whether it passes. On the activation
        ' tab, a successful path also writes the licence data and sets register.
        Dim frmC As New clsFormatareRadioButton(_codAplicatieApelanta)
        Dim clsG As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()

        '(1) Se valideaza eventualele introduceri ale userului
        Select Case tabRegister.SelectedTab.Name
            Case pagLicentaPeServer.Name

                ' The server-licence and expiry pages have no user input to check, so they always
                ' pass.
                Return True

            Case pagInitiala.Name

                ' se verifica daca se poate face activarea / dezactivarea selectiva
                If validareActivareDezactivareSelectiva() Then
                    ' The initial page passes only if at least one installed application is ticked
                    ' (see validareActivareDezactivareSelectiva).
                    Return True
                Else
                    Return False
                End If

            Case pagExpirareLicenta.Name

                Return True

            Case pagActivareDezactivareTelOnline.Name


                ' Exactly one of the three activation modes is handled, chosen by the checked
                ' radio button: phone key, online key, or offline activation file.
                If rbtTel.Checked Then ' inregistrarea pe cale telefonica

                    ' The typed key is checked with spaces removed and with inline errors
                    ' (mesajErr False), so problems show on the text box.
                    If validareCheieFurnizor(txtCheieActivare.Text.Replace(" ", ""), False) Then

                        ' (1.1) generarea fisierelor cheie in functie de produs
                        Select Case AppDisp._CodPachet
                            Case clsFormatareTree.CodPachete.PachetISDP_02

                                ' Decodes the activation key into AppDisp using the current key
                                ' type and the computer position. Failure stops validation without
                                ' setting register.
                                If Not frmC.d_preluareDateDinChActivare_pachetISDP_04(AppDisp, txtCheieActivare.Text.Replace(" ", ""), _tipCheieActivare, _pozCalculatorRenuntare) Then Return False

                        End Select
                        ' ///// (1.1)


                        If clsG.getStatutCheieHASP() <> clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                            ' Data is saved to the INI/DLL only when the hardware key status is
                            ' not Prezent.
                            SalvareDateInINIsiDLL()
                        End If

                        ' register marks that a registration was applied during this session.
                        register = True
                        Return True
                    Else
                        Return False
                    End If

                ElseIf rbtOnNet.Checked Then ' inregistrarea on net 

                    ' _dateIncomplete is cleared before the online attempt.
                    _dateIncomplete = False

                    ' The online key comes from the cheieActivare field, not the text box, and
                    ' errors are shown in a message box (mesajErr True).
                    If validareCheieFurnizor(cheieActivare.Trim(), True) Then

                        ' (1) generarea fisierului cheie in functie de produs
                        Select Case AppDisp._CodPachet
                            Case clsFormatareTree.CodPachete.PachetISDP_02

                                If Not frmC.d_preluareDateDinChActivare_pachetISDP_04(AppDisp, cheieActivare.Trim(), _tipCheieActivare, _pozCalculatorRenuntare) Then Return False

                        End Select
                        ' ///// (1)

                    Else ' daca cheia e gresita

                        Return True

                    End If


                    ' Same rule as the phone path: the INI/DLL save runs only when the key status
                    ' is not Prezent.
                    If clsG.getStatutCheieHASP() <> clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                        SalvareDateInINIsiDLL()
                    End If

                    register = True
                    Return True

                ElseIf rbtOffNet.Checked Then ' inregistrare off net, incarcare fisier cheie activare

                    _dateIncomplete = False

                    ' All integrity rules must pass before the key memories are overwritten.
                    If validareFisierCheieActivare() Then

                        ' la checkul licentei pe server se pune doar valoarea din CM (memoriile hasp-ului) fiindca in folderul fizic se afla doar numele tabelelor, nu si structura/continutul
                        Dim MemoriaMAIN() As Byte
                        ' The memory images come from the activation file, not from the folder on
                        ' disk.
                        Dim MemoriaLICENSE() As Byte

                        Select Case AppDisp._CodPachet
                            Case clsFormatareTree.CodPachete.PachetISDP_02

                                ' Only the first CheieHasp row of the activation file is used.
                                MemoriaMAIN = CType(_dsFisierCheieActivare.CheieHasp.Select()(0)("MemoriaMAIN"), Byte())
                                MemoriaLICENSE = CType(_dsFisierCheieActivare.CheieHasp.Select()(0)("MemoriaLICENSE"), Byte())


                                ' MAIN is written before LICENSE. If either write fails,
                                ' validation stops and register stays unset.
                                If Not clsG.suprascriereMemorieMain(MemoriaMAIN) Then Return False
                                If Not clsG.suprascriereMemorieLicense(MemoriaLICENSE) Then Return False

                                ' Key information for the current user is read again after the
                                ' write, so later code sees the new memory contents.
                                clsG.extrageInformatii_CheieHARD(clsG.GetUserCurent, Nothing, True)

                        End Select

                        register = True
                        Return True

                    Else
                        ' nu se poate face trecerea mai departe
                        Return True
                    End If

                End If

                ' Reached when none of the three activation radio buttons is checked.
                Return False
        End Select

        ' Any tab name not listed above fails validation.
        Return False

    End Function

#Region " validari "

    ''' <summary>
    ''' Checks a provider activation key against PCkey. mesajErr chooses how an error is shown:
    ''' inline on the text box (False) or in a message box (True).
    ''' </summary>
    Private Function validareCheieFurnizor(ByVal cheieFurnizor As String,
                                           ByVal mesajErr As Boolean) As Boolean

        ' frmC is created with the calling application's code before it is used to check the key.
        Dim frmC As New clsFormatareRadioButton(_codAplicatieApelanta)

        ' formatarea si verificarea numerica se face cu aceeasi procedura (pentru toate produsele)
        Me.txtCheieActivare.Text = FormatareCheieNumeric(cheieFurnizor, 6)

        ' in functie de produs se face si verificarea corecta a cheii de licentiere
        Select Case AppDisp._CodPachet
            ' The text box gets the key in six-digit groups, while the check itself uses the
            ' unformatted cheieFurnizor argument.
            Case clsFormatareTree.CodPachete.PachetISDP_02

                ' The same validator is called with "boolean" for the verdict and with "string"
                ' for the error text shown to the user.
                If Not CType(frmC.d_cheieActivareValida_PachetISDP_04(PCkey, cheieFurnizor, "boolean"), Boolean) Then
                    If Not mesajErr Then
                        ErrorProvider1.SetError(txtCheieActivare, CType(frmC.d_cheieActivareValida_PachetISDP_04(PCkey, cheieFurnizor, "string"), String))
                        txtCheieActivare.Select()
                    Else
                        ' serialNrCorect poate avea variatiile : schimbare nume de calculator(schimbare drive C:) sau 
                        ' Aplicatia este instalata pe alt calculator.Alege alt mod de inregistrare
                        MessageBox.Show(frmC.d_cheieActivareValida_PachetISDP_04(PCkey, cheieFurnizor, "string") & "! Contactati serviciul tehnic GarneTo 0200 00.00.00", "Invalid", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                    Return False
                Else
                    ' The inline error is cleared on success, so an error from an earlier attempt
                    ' does not stay on the text box.
                    ErrorProvider1.SetError(txtCheieActivare, "")
                    Return True
                End If

        End Select

        ' Packages without a case here never accept a key.
        Return False

    End Function

    ''' <summary>
    ''' Checks a loaded activation file against integrity rules 1 to 6, in order, and stops at the
    ''' first failure with a message. On success, _dsFisierCheieActivare holds the parsed file for
    ''' validarePagina.
    ''' </summary>
    Private Function validareFisierCheieActivare() As Boolean


        Select Case AppDisp._CodPachet
            Case clsFormatareTree.CodPachete.PachetISDP_02

                Dim clsG As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()

                ' (1) validari generale
                If String.IsNullOrEmpty(txtFisierCheieLocala.Text) Then
                    ' The local key file must exist first, because rules 4 and 5 compare against
                    ' _dsFisierCheieLocala.
                    MessageBox.Show("Nu ati generat fisierul cheie locala!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If String.IsNullOrEmpty(txtFisierCheieActivare.Text) Then
                    MessageBox.Show("Nu ati incarcat fisierul cheie activare primit de la GarneTo!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' The path is checked again here because the file may have been moved since it was
                ' selected.
                If Not File.Exists(txtFisierCheieActivare.Text) Then
                    MessageBox.Show("Fisierul selectat nu mai exista la locatia indicata!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Takes the text after the last dot. With no dot, LastIndexOf gives -1, so the
                ' whole path is compared and the check fails.
                Dim ExtensieCheieActivare As String = txtFisierCheieActivare.Text.Substring(txtFisierCheieActivare.Text.LastIndexOf(".") + 1)
                If ExtensieCheieActivare.ToLower <> "isfca" Then
                    MessageBox.Show("Fisierului primit nu respecta regula 1 de integritate !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If


                Dim cg As New clsGetIt
                ' The value passed to ReturnDatasetContinutXML comes from clsGetIt for this
                ' package.
                Dim k As String = cg.getId(clsFormatareTree.CodPachete.PachetISDP_02)

                _dsFisierCheieActivare = ReturnDatasetContinutXML(txtFisierCheieActivare.Text, k)

                ' Rule 2: the Sursa field must be exactly "fisier activare".
                If Not clsFormatareCelulaGrid.getStringValue(_dsFisierCheieActivare.CheieHasp.Select()(0)("Sursa")) = "fisier activare" Then
                    MessageBox.Show("Fisierului primit nu respecta regula 2 de integritate !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Rule 3: a file marked for the server type must match a server key, and one
                ' marked for the station type must match a local key. Any other TipHASP text
                ' passes this rule.
                If (clsFormatareCelulaGrid.getStringValue(_dsFisierCheieActivare.CheieHasp.Select()(0)("TipHASP")) = "HASP pe server" AndAlso Not clsG.getTipHASP() = clsFormatareCelulaGrid.tipuriHASP.server) OrElse
                   (clsFormatareCelulaGrid.getStringValue(_dsFisierCheieActivare.CheieHasp.Select()(0)("TipHASP")) = "HASP pe statie" AndAlso Not clsG.getTipHASP() = clsFormatareCelulaGrid.tipuriHASP.local) Then

                    MessageBox.Show("Fisierului primit nu respecta regula 3 de integritate !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If


                ' Rule 4: the date and time stamps must equal those of the local key file, which
                ' ties the activation file to that specific request.
                If _dsFisierCheieActivare.CheieHasp.Select()(0)("DataFisier") <> _dsFisierCheieLocala.CheieHasp.Select()(0)("DataFisier") OrElse
                     _dsFisierCheieActivare.CheieHasp.Select()(0)("OraFisier") <> _dsFisierCheieLocala.CheieHasp.Select()(0)("OraFisier") Then
                    MessageBox.Show("Fisierului primit nu respecta regula 4 de integritate !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Rule 5: the licence serial must match the local key file.
                If _dsFisierCheieActivare.CheieHasp.Select()(0)("SerieLicenta") <> _dsFisierCheieLocala.CheieHasp.Select()(0)("SerieLicenta") Then
                    MessageBox.Show("Fisierului primit nu respecta regula 5 de integritate !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' ///// (1)

                ' (2) verificarea capacitatii cheii activare

                Dim Cap As Long

                ' Rule 6: capacity is the sum of the lengths of the five text fields plus the byte
                ' lengths of both memories. For example, with "fisier activare" (15), "HASP pe
                ' server" (14), a 10-character serial, a 10-character date, an 8-character time
                ' and two 64-byte memories, it is 15+14+10+10+8+64+64 = 185.
                Cap = Len(_dsFisierCheieActivare.CheieHasp.Select()(0)("Sursa")) + _
                Len(_dsFisierCheieActivare.CheieHasp.Select()(0)("TipHASP")) + _
                Len(_dsFisierCheieActivare.CheieHasp.Select()(0)("SerieLicenta")) + _
                Len(_dsFisierCheieActivare.CheieHasp.Select()(0)("DataFisier")) + _
                Len(_dsFisierCheieActivare.CheieHasp.Select()(0)("OraFisier")) + _
                CType(_dsFisierCheieActivare.CheieHasp.Select()(0)("MemoriaMAIN"), Byte()).Length + _
                CType(_dsFisierCheieActivare.CheieHasp.Select()(0)("MemoriaLICENSE"), Byte()).Length

                ' Capacitate stored in the file must equal the computed sum exactly.
                If _dsFisierCheieActivare.CheieHasp.Select()(0)("Capacitate") <> Cap Then
                    MessageBox.Show("Fisierului primit nu respecta regula 6 de integritate !", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' ///// (2)

                Return True

        End Select

        ' Packages without a case here reject every file.
        Return False

    End Function

    ''' <summary>
    ''' Reads the MySQL connection string from clsGetIt, binds the shared myCommand to it and opens
    ''' it. True means the queries in getCodAlocat and getCod can run.
    ''' </summary>
    Private Function validareConexiuneInternet() As Boolean
        Dim c As New clsGetIt
        cnnMySQL.ConnectionString = c.getId(1)
        myCommand.Connection = cnnMySQL
        Try
            ' Any failure to open, whatever the cause, is reported as a connectivity problem and
            ' returns False.
            cnnMySQL.Open()
            Return True
        Catch
            MessageBox.Show("Probleme privind comunicarea cu GarneTo. Asigurati-va ca sunteti conectati la internet si repetati din nou operatia. Daca problema se repeta contactati producatorul.", "Atentie...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ' in caz de eroare se afiseaza mesaj corespunzator
    ' negesitatea cerintei : in acest caz trebuie neaparat definite toate drepturile 
    Private Function validareActivareDezactivareSelectiva() As Boolean
        ' verificarea daca se poate activa / dezactiva selectiv aplicatii in acest pachet (disponibile baza de date firebird existenta)

        ' (1)
        If _dtLicente.Select("Stare='Instalat'").Length = 0 Then
            ' With no installed application there is nothing to activate or deactivate, so the
            ' page is blocked.
            MessageBox.Show("Nu puteti activa aplicatiile din acest pachet intrucat nu au fost instalate corespunzator!" & _
                            vbNewLine & "Contactati serviciul tehnic GarneTo",
                            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' se verifica daca este bifata vreo aplicatie
        If _dtLicente.Select("Stare='Instalat' AND ActivezDezactivez=True").Length = 0 Then
            ' The message says "activarea" or "dezactivarea" depending on _tipCheieActivare.
            MessageBox.Show("Nu ati selectat nici o aplicatie pentru care doriti " & IIf(_tipCheieActivare = TipCheieActivare.ActivareLicente, "activarea", "dezactivarea") & " acesteia!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' ///// (1)


        Return True
    End Function

    ''' <summary>
    ''' Confirms giving up the computer at the given position. It refuses an empty alias and asks
    ''' for a Yes/No confirmation, worded differently when that computer is the current one.
    ''' </summary>
    Private Function validareCalculatorRenuntare(ByVal pozitieCalculator As Integer) As Boolean
        Dim frmC As New clsFormatareRadioButton(_codAplicatieApelanta)

        ' The control is looked up by name, and the name starts with a space, so it must match the
        ' names of the dynamically added text boxes exactly. A missing control gives Nothing here.
        Dim aliasCalculator As String = CType(grbCalculatoare.Controls(" txtAliasCalculator" & pozitieCalculator), TextBox).Text
        If aliasCalculator.Length = 0 Then
            MessageBox.Show("Calculatorul la care doriti sa renuntati nu este definit !" & vbNewLine &
                            "Puteti renunta la calculatoarele care au definite nume.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf aliasCalculator.Length > 0 Then
            ' The text box Tag holds the stored partition serial. It must convert to ULong, and it
            ' is compared with this machine's first-partition serial to spot the current computer.
            If CULng(CType(grbCalculatoare.Controls(" txtAliasCalculator" & pozitieCalculator), TextBox).Tag) = frmC.getSerialFirstPartition() Then
                If MessageBox.Show("Sunteti sigur ca doriti sa renuntati la calculatorul curent " & aliasCalculator & " ?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return False
            Else
                If MessageBox.Show("Sunteti sigur ca doriti sa renuntati la calculatorul " & aliasCalculator & " ?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return False
            End If
        End If
        ' Returns True only when the user confirmed with Yes.
        Return True
    End Function

    ''' <summary>
    ''' Reads a named value under sDenRadacinaRegDD from the chosen hive. It returns "0" when the
    ''' key cannot be opened, when an unlisted hive is passed, or when reading throws.
    ''' </summary>
    Private Function IntoarceValRegDD(ByVal HKEY As HKEY_registru, ByRef nume As String) As String
        Dim objReader As RegistryKey = Nothing

        Select Case HKEY
            Case HKEY_registru.CURRENT_USER
                objReader = Registry.CurrentUser.OpenSubKey(sDenRadacinaRegDD)
            Case HKEY_registru.LOCAL_MACHINE
                objReader = Registry.LocalMachine.OpenSubKey(sDenRadacinaRegDD)
        End Select

        Dim v As String

        If Not objReader Is Nothing Then
            Try
                ' The value is converted with CStr, so non-string registry data comes back as
                ' text.
                v = CStr(objReader.GetValue(nume))
            Catch ex As Exception
                v = "0"
            End Try
        Else
            Return "0"
        End If

        Return v

    End Function

    ''' <summary>
    ''' Same logic as IntoarceValRegDD, but under sDenRadacinaRegISCM.
    ''' </summary>
    Private Function IntoarceValRegISCM(ByVal HKEY As HKEY_registru, ByRef nume As String) As String
        Dim objReader As RegistryKey = Nothing

        Select Case HKEY
            Case HKEY_registru.CURRENT_USER
                objReader = Registry.CurrentUser.OpenSubKey(sDenRadacinaRegISCM)
            Case HKEY_registru.LOCAL_MACHINE
                objReader = Registry.LocalMachine.OpenSubKey(sDenRadacinaRegISCM)
        End Select

        Dim v As String

        If Not objReader Is Nothing Then
            Try
                v = CStr(objReader.GetValue(nume))
            Catch ex As Exception
                v = "0"
            End Try
        Else
            Return "0"
        End If

        Return v

    End Function

    ''' <summary>
    ''' Same logic as IntoarceValRegDD, but under sDenRadacinaRegCM.
    ''' </summary>
    Private Function IntoarceValRegCM(ByVal HKEY As HKEY_registru, ByRef nume As String) As String
        Dim objReader As RegistryKey = Nothing

        Select Case HKEY
            Case HKEY_registru.CURRENT_USER
                objReader = Registry.CurrentUser.OpenSubKey(sDenRadacinaRegCM)
            Case HKEY_registru.LOCAL_MACHINE
                objReader = Registry.LocalMachine.OpenSubKey(sDenRadacinaRegCM)
        End Select

        Dim v As String

        If Not objReader Is Nothing Then
            Try
                v = CStr(objReader.GetValue(nume))
            Catch ex As Exception
                v = "0"
            End Try
        Else
            Return "0"
        End If

        Return v

    End Function

#End Region

End Class
