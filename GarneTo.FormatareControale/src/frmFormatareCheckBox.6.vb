' Runs the application's licence and registration checks and stores their outcome. Protectie picks
' between two paths. If a hardware key is present, the key and its server licence slot are
' validated. Otherwise the encrypted INI file and a registry value under the current user's hive
' are read, and the user records held by the clsFormatareCelulaGrid singleton are rebuilt from
' them. The date checks then read expiry and last-run dates from that same singleton.
' SalvareDateInINIsiDLL and SalvareDatePeHASP write the current date back, so the next run can
' detect a clock that has been set back. Every method works on the single shared instance returned
' by GetInstance, so the order of calls decides which user slots exist and which one is current.
#Region "Imports"
Imports System.Data.OleDb
Imports System.IO
Imports System.Management
Imports System.Text
Imports System.Math
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports GarneTo.FormatareControale.clsFormatareControl
Imports GarneTo.FormatareControale.clsFormatareGrupBox
Imports GarneTo.FormatareControale.clsFormatareRadioButton
#End Region

Partial Public Class frmFormatareCheckBox
    Inherits System.Windows.Forms.Form

#Region "Variabile si interfete"

    ''' <summary>
    ''' Plain pass-through over _caleBDserver3_8; nothing is checked or normalised on set, so
    ''' callers must supply the final path text.
    ''' </summary>
    Property CaleBDserver3_8() As String
        Get
            Return _caleBDserver3_8
        End Get
        Set(ByVal value As String)
            _caleBDserver3_8 = value
        End Set
    End Property
    ''' <summary>
    ''' Same pass-through pattern as CaleBDserver3_8, backed by _calePMserver3_8.
    ''' </summary>
    Property CalePMserver3_8() As String
        Get
            Return _calePMserver3_8
        End Get
        Set(ByVal value As String)
            _calePMserver3_8 = value
        End Set
    End Property

#End Region

#Region "Verificari Protectie"
    ''' <summary>
    ''' Returns one RezultatProtectie code and fills the singleton's user slots as a side effect.
    ''' Callers act on the code: close, ask for registration, ask for a server licence choice, or
    ''' continue as registered.
    ''' </summary>
    Function Protectie() As RezultatProtectie
        Dim ch As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        Dim ch_FirstPartion As New clsFormatareRadioButton(_codAplicatieApelanta)
        ' The False argument differs from validareCheieHARD, which asks for the same status with
        ' True. Everything in this branch relies on a key being physically present.
        If ch.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
            ' A key whose version does not match AppDisp._versChLocala ends the check with
            ' _4VersiuneCheieIncompatibila before any licence slot is looked at.
            If ch.versiuneCheieCompatibila(AppDisp._versChLocala) = True Then
                If ch.getTipHASP = clsFormatareCelulaGrid.tipuriHASP.server Then
                    ' A server key needs a chosen licence slot numbered 1 to 39 and a non-empty
                    ' name. For example, position 0, position 40 or an empty name all return
                    ' _5LicentaPeServer_Alege so the user picks a slot.
                    If (ch.getPozitieLicentaInReg_NET50 < 1 OrElse ch.getPozitieLicentaInReg_NET50 > 39) OrElse ch.getNumeLicentaInReg_NET50 = "" Then
                        Return RezultatProtectie._5LicentaPeServer_Alege
                    End If
                End If
                ' Remote and non-remote server modes identify the occupant of the slot
                ' differently: remote uses a hash of the Windows user name, local uses the first
                ' partition serial.
                If ch.getTipHASP = clsFormatareCelulaGrid.tipuriHASP.server AndAlso ch.getModDeLucru = clsFormatareCelulaGrid.moduriDeLucru.remote Then
                    Dim arrByte As Byte()

                    Dim Str As String
                    Dim md5Hasher As New System.Security.Cryptography.MD5CryptoServiceProvider()

                    ' The user name is converted to ASCII bytes and MD5-hashed. The 16-byte digest
                    ' becomes a 24-character Base64 string, and only its first 5 characters are
                    ' kept as the identity sent to the remote slot check.
                    arrByte = System.Text.Encoding.ASCII.GetBytes(Environment.UserName)
                    arrByte = md5Hasher.ComputeHash(arrByte)
                    Str = Convert.ToBase64String(arrByte).Substring(0, 5)
                    Dim NumeUser As String = ""
                    NumeUser = Str.ToString
                    ' A False result means the slot is held by a different identity, so the
                    ' licence is reported as occupied.
                    If ch.validarePozitieLicentaInReg_remote(ch.getPozitieLicentaInReg_NET50, ch.getNumeLicentaInReg_NET50, NumeUser) = False Then
                        Return RezultatProtectie._6LicentaPeServer_Ocupata
                    End If
                ElseIf ch.getTipHASP = clsFormatareCelulaGrid.tipuriHASP.server AndAlso ch.getModDeLucru <> clsFormatareCelulaGrid.moduriDeLucru.remote Then
                    ' The identity for a local server check is the serial of the first partition,
                    ' read through a clsFormatareRadioButton built with the calling application's
                    ' code.
                    If ch.validarePozitieLicentaInReg(ch.getPozitieLicentaInReg_NET50, ch.getNumeLicentaInReg_NET50, ch_FirstPartion.getSerialFirstPartition) = False Then
                        Return RezultatProtectie._6LicentaPeServer_Ocupata
                    End If
                End If

                ' Slot 0 is destroyed if any user exists and then recreated. This guarantees that
                ' extrageInformatii_CheieHARD fills a fresh slot 0 from the key instead of merging
                ' into stale data.
                If ch.GetCountUseri > 0 Then
                    ch.distrugUser(0)
                End If
                ch.creeazaUser(0)
                ch.extrageInformatii_CheieHARD(0, New Byte() {}, True)
                Return RezultatProtectie._2AplicatieInregistrata
            Else
                Return RezultatProtectie._4VersiuneCheieIncompatibila
            End If
        Else

            ' Without a key, the INI file must exist and be readable; otherwise the application
            ' closes.
            If VerificExistentaINIsiPermisiuneCitireINI() = False Then
                Return RezultatProtectie._0InchidereAplicatie
            End If
            ' CitireContinutINI also rebuilds the user slots and may load _TextLineDLL, so the
            ' checks below read state it has just produced.
            Dim RezultatCitireINI As String = CitireContinutINI()
            Dim RezultatCitireReg As String

            ' No valid user came from either the INI or the registry. Registry rights then decide
            ' between closing and asking for registration.
            If RezultatCitireINI = "fisier INI gol" Then
                If areDrepturiCitireScriereInReg() = "exit" Then
                    Return RezultatProtectie._0InchidereAplicatie
                Else
                    Return RezultatProtectie._1InregistrareNecesara
                End If
            End If
            If RezultatCitireINI = "eroaree" Then
                Return RezultatProtectie._0InchidereAplicatie
            End If

            If RezultatCitireINI = "fisier INI cu date corecte" Then
                If areDrepturiCitireScriereInReg() = "exit" Then
                    Return RezultatProtectie._0InchidereAplicatie
                Else
                    ' "gasit" means a user already matches this machine. Both "exit" and "negasit"
                    ' lead to registration being requested.
                    Dim msg As String = verificUserConectat()
                    If msg = "exit" Then
                        Return RezultatProtectie._1InregistrareNecesara
                    ElseIf msg = "negasit" Then
                        Return RezultatProtectie._1InregistrareNecesara
                    Else
                        ' The registry is read again so that _TextLineDLL holds the current
                        ' encrypted registry record before it is appended as a new user.
                        RezultatCitireReg = CitireContinutRegConfig(sDenRadacinaGarneto, True)
                        If RezultatCitireReg = "nu exista" Then
                            ' If the registry record is gone, the current user is removed and
                            ' registration is requested.
                            If ch.GetUserCurent > -1 Then
                                ch.distrugUser(ch.GetUserCurent)
                            End If
                            Return RezultatProtectie._1InregistrareNecesara
                        Else
                            If RezultatCitireReg = "registru cu date corecte" Then
                                ' The registry record is appended as the last slot. Its index is
                                ' always GetCountUseri - 1 immediately after this call.
                                ch.creeazaUser(ch.GetCountUseri)
                                ' VB Case blocks do not fall through, so for the XP packages the
                                ' new slot stays empty. Only Profesional_9 parses _TextLineDLL
                                ' into it, and the slot is dropped if the parse returns "invalid".
                                Select Case AppDisp._CodPachet
                                    Case TipPachet.Profesional_XP
                                    Case TipPachet.ProfesionalBIM_XP
                                    Case TipPachet.Profesional_9
                                        If ch.extrageInformatii_PachetISDP_1_0(ch.GetCountUseri - 1, _TextLineDLL) = "invalid" Then
                                            ch.distrugUser(ch.GetCountUseri - 1)
                                        Else
                                            ch.NumeUser(ch.GetCountUseri - 1) = "registrii"
                                        End If
                                End Select
                                ' The singleton's default indexer compares the current user's
                                ' entry with the last slot. A mismatch means the registration on
                                ' this system belongs to another user, so the application shows
                                ' the message and closes.
                                If ch(ch.GetUserCurent) <> ch(ch.GetCountUseri - 1) Then
                                    Dim MyFormatMessageBox As New frmFormatareMessageBox("Reporniti din nou aplicatia, si cereti cheie de inregistrare pentru acest user!" & vbNewLine & _
                                    "Daca problema persista copiati si transmiteti serviciului tehnic mesajul de mai jos: Protectie - Eroare 14", "Inregistrarea aplicatiei a fost facuta de catre alt user de pe acest sistem")
                                    MyFormatMessageBox.ShowDialog()
                                    MyFormatMessageBox.Dispose()
                                    If ch.GetUserCurent > -1 Then
                                        ch.distrugUser(ch.GetUserCurent)
                                    End If
                                    ' The INI is saved after the current user is removed, so the
                                    ' removal persists to the next start.
                                    ch.salvezINI(DinSetup, CaleTempIni, _codAplicatieApelanta)
                                    Return RezultatProtectie._0InchidereAplicatie
                                End If
                            End If
                        End If

                    End If
                End If
            End If

            ' Reached when the INI data was correct and no mismatch was found, or when the
            ' registry read gave a result other than the two tested above.
            Return RezultatProtectie._2AplicatieInregistrata
        End If
    End Function
#End Region

    ''' <summary>
    ''' Reports the key status with True as the argument, unlike the internal query in Protectie. It
    ''' does not touch the user slots.
    ''' </summary>
    Public Function validareCheieHARD() As clsFormatareCelulaGrid.StatutCheieHARD
        Dim ch As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        Return ch.getStatutCheieHASP(True)
    End Function

#Region "Verificari Data Client"
    ''' <summary>
    ''' Returns False when the current user's licence for the given application type has expired or
    ''' the system clock appears to have been moved back. Otherwise it returns True, including for
    ''' XP packages and for types not listed. The message box is shown only if
    ''' afisareMesajAtentionare is True.
    ''' </summary>
    Public Function verifDataClient_DataExpirare(ByVal tipApp As Long, ByVal afisareMesajAtentionare As Boolean) As Boolean
        Dim ch As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        ' Expiry dates at or after this cap are excluded from the clock-rollback test below. The
        ' plain expiry test still applies, but it cannot trigger until that date.
        Dim DataMaxima As Date = New Date(2088, 1, 1)
        Select Case AppDisp._CodPachet
            Case TipPachet.Profesional_XP
            Case TipPachet.ProfesionalBIM_XP
            Case TipPachet.Profesional_9
                Select Case tipApp
                    ' For this type the Antemasuratoare activation and expiry fields of the
                    ' current user are tested. Only the LicentaTiparire and
                    ' LicentaApp_LicentaTipar key types are date-limited.
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_Estimator
                        If ch.GetUserCurent() > -1 Then
                            If ch.Antemasuratoare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Antemasuratoare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                ' A stored last-run date later than now signals a clock set back.
                                ' Example: stored DataCurenta 45010.0, now 45000.5, expiry 45100
                                ' below the cap, so the method returns False.
                                If ch.DataCurenta(ch.GetUserCurent()) > Now.ToOADate() AndAlso ch.DataExpirareAntemasuratoare(ch.GetUserCurent()) < DataMaxima.ToOADate() Then
                                    If afisareMesajAtentionare Then MessageBox.Show("Data sistemului dumneavoastra a fost modificata. Puteti modifica data sistemului inapoi la data initiala sau puteti face o reinregistrare a aplicatie cu noua data a sistemului.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return False
                                End If
                            End If
                        End If
                        If ch.GetUserCurent() > -1 Then
                            If ch.Antemasuratoare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Antemasuratoare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                ' This test is inclusive: with expiry 45100.0, a current value of
                                ' 45100.0 or later counts as expired.
                                If Now.ToOADate >= ch.DataExpirareAntemasuratoare(ch.GetUserCurent()) Then
                                    If afisareMesajAtentionare Then MessageBox.Show(AppDisp.aplicatie(Common.TipAplicatii.SuprafetePenetranteMDM_Estimator).NumeAplicatie & " a expirat. Reinregistrati aplicatia ! ", "Modul expirat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                            End If
                        End If
                    ' For this type the Estimator activation and expiry fields are tested, using
                    ' the same two-step pattern of rollback test first and expiry test second.
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_Antemasuratoare
                        If ch.GetUserCurent() > -1 Then
                            If ch.Estimator_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Estimator_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If ch.DataCurenta(ch.GetUserCurent()) > Now.ToOADate() AndAlso ch.DataExpirareEstimator(ch.GetUserCurent()) < DataMaxima.ToOADate() Then
                                    If afisareMesajAtentionare Then MessageBox.Show("Data sistemului dumneavoastra a fost modificata. Puteti modifica data sistemului inapoi la data initiala sau puteti face o reinregistrare a aplicatie cu noua data a sistemului.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return False
                                End If
                            End If
                        End If

                        If ch.GetUserCurent() > -1 Then
                            If ch.Estimator_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Estimator_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If Now.ToOADate >= ch.DataExpirareEstimator(ch.GetUserCurent()) Then
                                    If afisareMesajAtentionare Then MessageBox.Show(AppDisp.aplicatie(Common.TipAplicatii.SuprafetePenetranteMDM_Antemasuratoare).NumeAplicatie & " a expirat. Reinregistrati aplicatia ! ", "Modul expirat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                            End If
                        End If
                    ' Same two tests, using the Decontare fields.
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_Decontare
                        If ch.GetUserCurent() > -1 Then
                            If ch.Decontare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Decontare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If ch.DataCurenta(ch.GetUserCurent()) > Now.ToOADate() AndAlso ch.DataExpirareDecontare(ch.GetUserCurent()) < DataMaxima.ToOADate() Then
                                    If afisareMesajAtentionare Then MessageBox.Show("Data sistemului dumneavoastra a fost modificata. Puteti modifica data sistemului inapoi la data initiala sau puteti face o reinregistrare a aplicatie cu noua data a sistemului.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return False
                                End If
                            End If
                        End If

                        If ch.GetUserCurent() > -1 Then
                            If ch.Decontare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Decontare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If Now.ToOADate >= ch.DataExpirareDecontare(ch.GetUserCurent()) Then
                                    If afisareMesajAtentionare Then MessageBox.Show(AppDisp.aplicatie(Common.TipAplicatii.SuprafetePenetranteMDM_Decontare).NumeAplicatie & " a expirat. Reinregistrati aplicatia ! ", "Modul expirat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                            End If
                        End If
                    ' Same two tests, using the Ofertare fields.
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_Ofertare
                        If ch.GetUserCurent() > -1 Then
                            If ch.Ofertare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Ofertare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If ch.DataCurenta(ch.GetUserCurent()) > Now.ToOADate() AndAlso ch.DataExpirareOfertare(ch.GetUserCurent()) < DataMaxima.ToOADate() Then
                                    If afisareMesajAtentionare Then MessageBox.Show("Data sistemului dumneavoastra a fost modificata. Puteti modifica data sistemului inapoi la data initiala sau puteti face o reinregistrare a aplicatie cu noua data a sistemului.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return False
                                End If
                            End If
                        End If

                        If ch.GetUserCurent() > -1 Then
                            If ch.Ofertare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Ofertare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If Now.ToOADate >= ch.DataExpirareOfertare(ch.GetUserCurent()) Then
                                    If afisareMesajAtentionare Then MessageBox.Show(AppDisp.aplicatie(Common.TipAplicatii.SuprafetePenetranteMDM_Ofertare).NumeAplicatie & " a expirat. Reinregistrati aplicatia ! ", "Modul expirat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                            End If
                        End If
                    ' Same two tests, using the ProjectManager fields.
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_ProjectManager
                        If ch.GetUserCurent() > -1 Then
                            If ch.ProjectManager_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.ProjectManager_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If ch.DataCurenta(ch.GetUserCurent()) > Now.ToOADate() AndAlso ch.DataExpirareProjectManager(ch.GetUserCurent()) < DataMaxima.ToOADate() Then
                                    If afisareMesajAtentionare Then MessageBox.Show("Data sistemului dumneavoastra a fost modificata. Puteti modifica data sistemului inapoi la data initiala sau puteti face o reinregistrare a aplicatie cu noua data a sistemului.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return False
                                End If
                            End If
                        End If

                        If ch.GetUserCurent() > -1 Then
                            If ch.ProjectManager_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.ProjectManager_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If Now.ToOADate >= ch.DataExpirareProjectManager(ch.GetUserCurent()) Then
                                    If afisareMesajAtentionare Then MessageBox.Show(AppDisp.aplicatie(Common.TipAplicatii.SuprafetePenetranteMDM_ProjectManager).NumeAplicatie & " a expirat. Reinregistrati aplicatia ! ", "Modul expirat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                            End If
                        End If
                    ' Same two tests, using the Comparativ fields.
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_Comparativ
                        If ch.GetUserCurent() > -1 Then
                            If ch.Comparativ_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Comparativ_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If ch.DataCurenta(ch.GetUserCurent()) > Now.ToOADate() AndAlso ch.DataExpirareComparativ(ch.GetUserCurent()) < DataMaxima.ToOADate() Then
                                    If afisareMesajAtentionare Then MessageBox.Show("Data sistemului dumneavoastra a fost modificata. Puteti modifica data sistemului inapoi la data initiala sau puteti face o reinregistrare a aplicatie cu noua data a sistemului.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return False
                                End If
                            End If
                        End If

                        If ch.GetUserCurent() > -1 Then
                            If ch.Comparativ_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Comparativ_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                                If Now.ToOADate >= ch.DataExpirareComparativ(ch.GetUserCurent()) Then
                                    If afisareMesajAtentionare Then MessageBox.Show(AppDisp.aplicatie(Common.TipAplicatii.SuprafetePenetranteMDM_Comparativ).NumeAplicatie & " a expirat. Reinregistrati aplicatia ! ", "Modul expirat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                            End If
                        End If
                End Select
        End Select
        ' No test failed, or the package or application type is not date-limited.
        Return True
    End Function
    ''' <summary>
    ''' Returns True only when a date-limited licence has at most 3 whole days left and the user
    ''' answers Yes to re-registering now. Any other case returns False, including types this method
    ''' does not list.
    ''' </summary>
    Public Function verifDataExpirareMax3Zile(ByVal tipApp As Long) As Boolean
        Dim ch As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        Select Case AppDisp._CodPachet
            Case TipPachet.Profesional_XP
            Case TipPachet.ProfesionalBIM_XP
            Case TipPachet.Profesional_9
                Select Case tipApp
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_Estimator
                        ' OLE Automation dates count days, so the difference is floored to whole
                        ' days. Example: expiry 45000.0, now 44997.6, difference 2.4, floor 2, and
                        ' the prompt says "2 zile". This uses GetUserCurent without the > -1 guard
                        ' found in verifDataClient_DataExpirare.
                        Dim ziRamase As Integer = Math.Floor((ch.DataExpirareAntemasuratoare(ch.GetUserCurent()) - Now.ToOADate))
                        If ch.Antemasuratoare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Antemasuratoare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                            ' More than 3 days left skips the prompt and falls through to the
                            ' final False.
                            If ziRamase <= 3 Then
                                If MessageBox.Show("Licenta dvs. expira in " & ziRamase & " zile. Reinregistrati aplicatia acum? ", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    Return True
                                Else
                                    Return False
                                End If
                            End If
                        End If
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_Antemasuratoare
                        ' Same prompt logic, using the Estimator expiry and activation fields.
                        Dim ziRamase As Integer = Math.Floor((ch.DataExpirareEstimator(ch.GetUserCurent()) - Now.ToOADate))
                        If ch.Estimator_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Estimator_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                            If ziRamase <= 3 Then
                                If MessageBox.Show("Licenta dvs. expira in " & ziRamase & " zile. Reinregistrati aplicatia acum? ", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    Return True
                                Else
                                    Return False
                                End If
                            End If
                        End If
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_Decontare
                        ' Same prompt logic, using the Decontare fields.
                        Dim ziRamase As Integer = Math.Floor((ch.DataExpirareDecontare(ch.GetUserCurent()) - Now.ToOADate))
                        If ch.Decontare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Decontare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                            If ziRamase <= 3 Then
                                If MessageBox.Show("Licenta dvs. expira in " & ziRamase & " zile. Reinregistrati aplicatia acum? ", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    Return True
                                Else
                                    Return False
                                End If
                            End If
                        End If
                    Case Common.TipAplicatii.SuprafetePenetranteMDM_Ofertare
                        ' Same prompt logic, using the Ofertare fields.
                        Dim ziRamase As Integer = Math.Floor((ch.DataExpirareOfertare(ch.GetUserCurent()) - Now.ToOADate))
                        If ch.Ofertare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaTiparire OrElse ch.Ofertare_Activ(ch.GetUserCurent()) = clsFormatareCelulaGrid.eTipCheieInregistrare.LicentaApp_LicentaTipar Then
                            If ziRamase <= 3 Then
                                If MessageBox.Show("Licenta dvs. expira in " & ziRamase & " zile. Reinregistrati aplicatia acum? ", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    Return True
                                Else
                                    Return False
                                End If
                            End If
                        End If
                End Select
        End Select
        Return False
    End Function

#End Region

#Region "Verificari Inregistrare"
    ''' <summary>
    ''' Rebuilds the user slots from the INI file and, when needed, from the registry. Returns
    ''' "fisier INI gol", "fisier INI cu date corecte" or "eroaree", which Protectie matches
    ''' literally, so these strings must not change.
    ''' </summary>
    Private Function CitireContinutINI() As String
        Dim ch As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        ' All slots are cleared first, so repeated calls do not accumulate duplicate users.
        ch.DistrugUseri()
        If File.Exists(getStringCaleIni(_codAplicatieApelanta)) Then
            ' Legacy VB file I/O with fixed file number 1. The number is released by FileClose
            ' after the loop.
            FileOpen(1, getStringCaleIni(_codAplicatieApelanta), OpenMode.Input)
            While EOF(1) = False
                Dim linie As String = LineInput(1)
                ' Blank lines are skipped. Each other line is expected to hold one encrypted user
                ' record.
                If linie.Trim <> "" Then
                    ' Any exception while decrypting or parsing a line is swallowed, so one bad
                    ' line does not stop the rest. A decryption failure happens before
                    ' creeazaUser, so such a line adds no slot.
                    Try
                        Dim sPassEndecode As String = passRijndaelINI
                        ' The "err" marker from the password lookup makes the whole read return
                        ' "eroaree", which Protectie turns into closing the application.
                        If sPassEndecode = "err" Then
                            Return "eroaree"
                        End If
                        linie = decriptareInf(linie, sPassEndecode)
                        ' The append pattern gives the new slot index GetCountUseri before the
                        ' call, which is GetCountUseri - 1 afterwards. An invalid parse removes
                        ' that same slot.
                        ch.creeazaUser(ch.GetCountUseri)
                        Select Case AppDisp._CodPachet
                            Case TipPachet.Profesional_XP
                            Case TipPachet.ProfesionalBIM_XP
                            Case TipPachet.Profesional_9
                                If ch.extrageInformatii_PachetISDP_1_0(ch.GetCountUseri - 1, linie) = "invalid" Then
                                    ch.distrugUser(ch.GetCountUseri - 1)
                                End If
                        End Select
                    Catch
                    End Try
                End If
            End While
            FileClose(1)
        End If
        ' No valid user came from the INI, so the registry record is the fallback source.
        If ch.GetCountUseri = 0 Then
            Dim RezultatCitireReg As String = CitireContinutRegConfig(sDenRadacinaGarneto, True)
            If RezultatCitireReg = "nu exista" Then
                Return "fisier INI gol"
            Else
                If RezultatCitireReg = "registru cu date corecte" Then
                    ch.creeazaUser(ch.GetCountUseri)
                    Select Case AppDisp._CodPachet
                        Case TipPachet.Profesional_XP
                        Case TipPachet.ProfesionalBIM_XP
                        Case TipPachet.Profesional_9
                            If ch.extrageInformatii_PachetISDP_1_0(ch.GetCountUseri - 1, _TextLineDLL) = "invalid" Then
                                ch.distrugUser(ch.GetCountUseri - 1)
                            End If
                    End Select
                    ' The registry record may itself fail to parse, and then the result is still
                    ' "fisier INI gol".
                    If ch.GetCountUseri = 0 Then
                        Return "fisier INI gol"
                    Else
                        Return "fisier INI cu date corecte"
                    End If
                End If
            End If
        Else
            'Verificare daca exista user-il autoperator conectat
            If ch.GetCountUseri > 0 Then
                ' Users were loaded, but none matches this machine. The registry record is then
                ' added as one more candidate slot.
                Dim msg As String = verificUserConectat()
                If msg = "negasit" Then
                    Dim RezultatCitireReg As String = CitireContinutRegConfig(sDenRadacinaGarneto, True)
                    ' Even without a registry record the INI result is reported as correct.
                    ' Protectie runs verificUserConectat again afterwards.
                    If RezultatCitireReg = "nu exista" Then
                        Return "fisier INI cu date corecte"
                    Else
                        ch.creeazaUser(ch.GetCountUseri)
                        Select Case AppDisp._CodPachet
                            Case TipPachet.Profesional_XP
                            Case TipPachet.ProfesionalBIM_XP
                            Case TipPachet.Profesional_9
                                If ch.extrageInformatii_PachetISDP_1_0(ch.GetCountUseri - 1, _TextLineDLL) = "invalid" Then
                                    ch.distrugUser(ch.GetCountUseri - 1)
                                End If
                        End Select
                        Return "fisier INI cu date corecte"
                    End If
                Else
                    Return "fisier INI cu date corecte"
                End If
            Else
                Return "fisier INI cu date corecte"
            End If
        End If
        Return "eroaree"
    End Function
    ''' <summary>
    ''' Opens the key under HKEY_CURRENT_USER for writing and loads the decrypted record into the
    ''' shared field _TextLineDLL. Returns only "nu exista" or "registru cu date corecte".
    ''' </summary>
    Private Function CitireContinutRegConfig(ByVal caleRegistru As String, Optional ByVal creezIfNotE As Boolean = True) As String
        Dim Eroare As String = "Fisierul de configurare nu poate fi accesat - CitireContinutDLL ! Reporniti din nou aplicatia !." & vbNewLine & "Daca problema persista copiati si transmiteti serviciului tehnic mesajul de mai jos:"
        Dim regKeyApp As Microsoft.Win32.RegistryKey = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
        If regKeyApp Is Nothing Then
            If creezIfNotE = True Then
                ' The missing key is created empty, so a later write can reuse it. The result is
                ' still "nu exista".
                regKeyApp = Registry.CurrentUser.CreateSubKey(caleRegistru)
                regKeyApp.Close()
            End If
            Return "nu exista"
        End If
        Dim ValueName As String = ""
        Select Case AppDisp._CodPachet
            Case TipPachet.Profesional_XP
            Case TipPachet.ProfesionalBIM_XP
            Case TipPachet.Profesional_9
                ' For packages other than Profesional_9 the name stays empty, and the registry
                ' then addresses the key's default value.
                ValueName = "ConfigISDP2009"
        End Select
        ' A missing value is read as an empty string through the default argument of GetValue.
        Dim regValue_ As String = CStr(regKeyApp.GetValue(ValueName, ""))
        If regValue_ = "" Then
            regKeyApp.Close()
            Return "nu exista"
        Else
            Try
                ' _TextLineDLL is shared state: Protectie and CitireContinutINI parse it into a
                ' user slot right after a successful read.
                _TextLineDLL = decriptareInf(regValue_, passRijndaelDLL)
                regKeyApp.Close()
                Return "registru cu date corecte"
            Catch
                ' A value that cannot be decrypted is blanked, so later reads report "nu exista"
                ' instead of failing again.
                regKeyApp.SetValue(ValueName, "")
                regKeyApp.Close()
                Return "nu exista"
            End Try
        End If
    End Function
    Sub SalvareDatePeHASP()
        Dim ch As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        ' The date is stored on the key as thousandths of a day. Example: 45000.25 becomes
        ' 45000250, a resolution of about 86.4 seconds.
        ch.setDataCurenta_HASP(CULng(Now.ToOADate() * 1000))
    End Sub
    ''' <summary>
    ''' Stamps the current user with today's date and the running variant, then saves the data both
    ''' to the INI and, encrypted, to the registry.
    ''' </summary>
    Sub SalvareDateInINIsiDLL()
        Dim TextLine As String = "", chNoua As clsFormatareCelulaGrid 'Se va salva in DLL indiferent de tipul de cheie
        Dim valueName As String

        chNoua = clsFormatareCelulaGrid.GetInstance
        ' The date written here becomes DataCurenta, which verifDataClient_DataExpirare compares
        ' against the clock on a later run.
        chNoua.DataCurenta(chNoua.GetUserCurent) = Now.ToOADate()
        chNoua.VariantaApp(chNoua.GetUserCurent) = Varianta

        ' The current user is propagated before salvezINI, so the saved INI includes the new date
        ' and variant.
        chNoua.propagareInINI(chNoua.GetUserCurent)
        chNoua.salvezINI(DinSetup, CaleTempIni, _codAplicatieApelanta)


        Select Case AppDisp._CodPachet
            Case TipPachet.Profesional_XP
            Case TipPachet.ProfesionalBIM_XP
            Case TipPachet.Profesional_9
                ' Only Profesional_9 builds a record. For other packages TextLine stays "" and
                ' valueName stays "", so the encrypted empty string goes to the key's default
                ' value.
                TextLine = chNoua.cumulareInformatii_pachetISDP_1_0(chNoua.GetUserCurent)
        End Select

        valueName = ""
        Select Case AppDisp._CodPachet
            Case TipPachet.Profesional_XP
            Case TipPachet.ProfesionalBIM_XP
            Case TipPachet.Profesional_9
                valueName = "ConfigISDP2009"
        End Select
        ' The value name must match the one CitireContinutRegConfig reads.
        ScriereInReg(sDenRadacinaGarneto, valueName, criptareInf(TextLine, passRijndaelDLL))
    End Sub
    ''' <summary>
    ''' Writes one value under HKEY_CURRENT_USER, creating the key if needed. Failures are reported
    ''' in a message box and never thrown to the caller.
    ''' </summary>
    Private Sub ScriereInReg(ByVal caleRegistru As String, ByVal numeRegistru As String, ByVal valoare As String)
        Dim Eroare As String = "Fisierul de configurare nu poate fi accesat - ScriereContinutDLL ! Reporniti din nou aplicatia !." & vbNewLine & "Daca problema persista copiati si transmiteti serviciului tehnic mesajul de mai jos:"
        Dim regKeyApp As Microsoft.Win32.RegistryKey = Registry.CurrentUser.OpenSubKey(caleRegistru, True)
        If regKeyApp Is Nothing Then
            Try
                ' If creation fails, regKeyApp stays Nothing. The SetValue below then throws, and
                ' the second message is shown as well.
                regKeyApp = Registry.CurrentUser.CreateSubKey(caleRegistru)
            Catch ex As Exception
                Dim MyFormatMessageBox As New frmFormatareMessageBox(Eroare & " - Eroare 177", "Registrii aplicatiei GarneTo Deviz Profesional nu pot fi editati!!")
                MyFormatMessageBox.ShowDialog()
                MyFormatMessageBox.Dispose()
            End Try
        End If
        Try
            regKeyApp.SetValue(numeRegistru, valoare)
        Catch ex As Exception
            Dim MyFormatMessageBox As New frmFormatareMessageBox(Eroare & " - Eroare 188", "Registrii aplicatiei GarneTo Deviz Profesional nu pot fi editati!")
            MyFormatMessageBox.ShowDialog()
            MyFormatMessageBox.Dispose()
        End Try
        ' The key is closed only if it was opened or created.
        If regKeyApp IsNot Nothing Then
            regKeyApp.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns "gasit" when a current user is already selected, "exit" when the disk serial cannot
    ''' be read, and otherwise the result of cautHddCurent.
    ''' </summary>
    Private Function verificUserConectat() As String
        Dim user As String = Nothing
        Dim ch As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance

        If ch.GetUserCurent > -1 Then
            Return "gasit"
        End If

        Dim radio As New clsFormatareRadioButton(_codAplicatieApelanta)
        Select Case AppDisp._CodPachet
            Case TipPachet.Profesional_XP
            Case TipPachet.ProfesionalBIM_XP
            Case TipPachet.Profesional_9
                ' The serial is padded to 10 digits. For example, 12345 becomes "0000012345". For
                ' other packages user stays Nothing and is passed on as Nothing.
                user = Format(radio.getSerialFirstPartition(), "0000000000")
        End Select

        ' "Eroare 1" is the marker for a serial read failure. In that case the user is told and
        ' the caller receives "exit".
        If user = "Eroare 1" Then
            'Codul HardDisk-ului dvs. nu poate fi extrasa
            Dim MyFormatMessageBox As New frmFormatareMessageBox("Codul HardDisk-ului dvs. nu poate fi extrasa - verificUserConectat!" & vbNewLine & "Daca problema persista copiati si transmiteti serviciului tehnic mesajul de mai jos" & " - Eroare 14", "Rularea aplicatiei nu poate continua fara parametru HDD")
            MyFormatMessageBox.ShowDialog()
            MyFormatMessageBox.Dispose()
            Return "exit"
        End If
        ' Matching a user slot to this serial is delegated to the singleton. Callers test its
        ' result for "negasit".
        Return ch.cautHddCurent(user)
    End Function

#End Region

End Class
