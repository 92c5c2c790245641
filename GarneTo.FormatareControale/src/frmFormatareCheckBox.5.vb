' Runs a multi-page licence activation and deactivation wizard on the tabRegister tab control. The
' current page name and the shared _tipCheieActivare mode decide what formatarePagina fills in,
' and NextPage uses them to choose which page comes next. NextPage also uses the hardware key's
' status and type to decide which of the phone, online and offline radio buttons are offered. For
' online activation an embedded browser is sent to _caleActivareOnline. Its DocumentCompleted
' handler falls back or retries on error pages, and on a "preluare_date" URL it polls the database
' through myCommand for the activation key, then validates and advances. PCkey,
' _esuatAnteriorIncarcareSiteCodActivare, cheieActivare and nrSecunde are the state these methods
' share.
Imports System.Data.SqlClient
Imports GarneTo.AdministrareModuleCuProgres
Imports System.IO
Imports Ionic.Zip

Partial Public Class frmFormatareCheckBox
    Inherits System.Windows.Forms.Form

#Region "Proprietati si Variabile Globale"

#End Region

#Region "Formatare Pagina"

    ''' <summary>
    ''' Fills the controls of the page named by pagina, so callers pass a tab page's Name. Pages not
    ''' listed in the Select are left untouched. butoaneRenuntareActive only affects the computers
    ''' page: it shows the per-computer release buttons and hides Back and Next.
    ''' </summary>
    Private Sub formatarePagina(ByVal pagina As String, Optional ByVal butoaneRenuntareActive As Boolean = True)
        Dim clsFormatare As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
        Select Case pagina
            Case pagLicentaPeServer.Name
                '1.
                lblLicentaServer.Text = "Lista programelor disponibile, respectiv utilizatorii care sunt conectati la aceste programe"

            Case pagInitiala.Name
                '1.
                Dim versiune As String = "necunoscuta"
                ' Uses the Versiune of the first row whose Stare is 'Instalat'. When no row
                ' matches, the text stays "necunoscuta".
                If _dtLicente.Select("Stare='Instalat'").Length > 0 Then
                    versiune = _dtLicente.Select("Stare='Instalat'")(0)("Versiune")
                End If
                ' IIf evaluates both of its branches, so getID_HASP and getStatutCheieHASP are
                ' both called whatever the key status is. The serial number appears only when the
                ' status is Prezent; otherwise the status name is shown in brackets.
                lblMesajInformativ.Text = "Versiune :   " & versiune & vbCrLf & _
                    "Serie licenta USB :   " & IIf(clsFormatare.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent, clsFormatare.getID_HASP(Type.GetType("System.Int64")).ToString, "[ " & clsFormatare.getStatutCheieHASP(False).ToString() & " ]")
            Case pagCalculatoare.Name
                '1.
                Dim nrCalculatoare As Integer = clsFormatare.getNumarCalculatoare_HASP(New Byte() {}, Type.GetType("System.UInt64"), True)
                Dim i As Integer = 0
                Dim alias_Calculator As String
                ' There are exactly five fixed slots, named lblCalculatorN, txtAliasCalculatorN
                ' and btnRenuntCalculatorN, found by name inside grbCalculatoare. With
                ' nrCalculatoare = 3, slots 1 to 3 are filled from key positions 0 to 2 and slots
                ' 4 and 5 are hidden. With more than five computers, only the first five are
                ' shown.
                For i = 1 To 5
                    If i <= nrCalculatoare Then
                        CType(grbCalculatoare.Controls("lblCalculator" & i), Label).Visible = True
                        CType(grbCalculatoare.Controls("txtAliasCalculator" & i), TextBox).Visible = True

                        ' Slots are numbered from 1 but key positions from 0, hence i - 1.
                        alias_Calculator = CType(clsFormatare.getAliasCalculator_HASP(New Byte() {}, i - 1, Type.GetType("System.String"), True), String)
                        CType(grbCalculatoare.Controls("txtAliasCalculator" & i), TextBox).Text = alias_Calculator
                        ' The computer's serial is kept in the textbox Tag, alongside the editable
                        ' alias, for later use by whatever reads the slot.
                        CType(grbCalculatoare.Controls("txtAliasCalculator" & i), TextBox).Tag = clsFormatare.getSerieCalculator_HASP(New Byte() {}, i - 1, Type.GetType("System.String"), True)
                        CType(grbCalculatoare.Controls("btnRenuntCalculator" & i), Button).Visible = butoaneRenuntareActive
                    Else
                        CType(grbCalculatoare.Controls("lblCalculator" & i), Label).Visible = False
                        CType(grbCalculatoare.Controls("txtAliasCalculator" & i), TextBox).Visible = False
                        CType(grbCalculatoare.Controls("btnRenuntCalculator" & i), Button).Visible = False
                    End If

                Next
                ' While release buttons are offered, the wizard's Back and Next are hidden, so the
                ' user leaves this page through a release button. NextPage passes False after a
                ' phone deactivation, which keeps Back and Next as they were.
                If butoaneRenuntareActive = True Then
                    btnBack.Visible = False
                    btnNext.Visible = False
                End If
            Case pagExpirareLicenta.Name
                '1.
                btnBack.Visible = False

            Case pagActivareDezactivareTelOnline.Name
                ' The radio captions and instructions differ by mode. Only ActivareLicente builds
                ' the online URL and switches the inner tab tabTelOnline.
                Select Case _tipCheieActivare
                    Case TipCheieActivare.ActivareLicente
                        rbtTel.Text = "Calculatorul nu este conectat la internet, activez prin telefon"
                        rbtOnNet.Text = "Calculatorul este conectat la internet, activez on-line"
                        rbtOffNet.Text = "Calculatorul este conectat la internet, activez off-line"
                        ' The account-creation controls are both hidden and disabled, so they
                        ' can't be reached by keyboard either.
                        If clsFormatare.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                            'ascund fiindca pentru generarea codului local se foloseste SerieUSB_Hasp iar in cont sigur vom trece o alta serie USB
                            lblCreareCont.Visible = False
                            btnCreareCont.Visible = False
                            btnCreareCont.Enabled = False
                        Else
                            ' pentru activarea unei licente care nu contine HASP vom trimite catre pagina si o cheie HDD pentru creerea contului
                            Dim clsFormatareRadioBtn As New clsFormatareRadioButton(_codAplicatieApelanta)
                            Try
                                ' The query carries the company name, the local key with spaces
                                ' removed, the key id, the variant, the first-partition serial and
                                ' the package code. The serial is padded to ten digits, for
                                ' example 1234 becomes 0000001234.
                                Dim ud As Uri = New Uri(_caleActivareOnline & "?firma=" & txtFirma.Text & "&pckey=" & PCkey.Replace(" ", "") & "&hasp=" & clsFormatareRadioButton._IDHasp & "&varapp=" & clsFormatareControl.VariantaString & "&hdd=" & Format(clsFormatareRadioBtn.getSerialFirstPartition(), "0000000000") & "&pachet=" & AppDisp._CodPachet)
                                Me.WebActivareOnline.Navigate(ud)
                            Catch ex As Exception
                                ' Any failure to build the URI or start navigation switches the
                                ' user to phone activation, so the tab selection below picks
                                ' pagTel.
                                MessageBox.Show("Probleme la incarcare pagina responsabila cu activarea on-line" & vbCrLf & ex.Message & vbCrLf + vbCrLf & "Prin urmare vom activa prin telefon", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                rbtTel.Checked = True
                            End Try

                        End If

                        ' The checked radio button picks both the inner tab and the instruction
                        ' text. If none is checked, both stay as they were.
                        If rbtTel.Checked = True Then
                            tabTelOnline.SelectedTab = pagTel
                            lblActivareDezactivare.Text = "        Daca PC ul nu este conectat la internet puteti face activarea programelor InterSOFT prin :" & vbCrLf & _
                            "          1. Telefon: 0700 000 103, 0700 000 104, 0700 000 105, 0700 000 102, 0700 000 101, 0200 000 106 " & vbCrLf & _
                            "          2. Email: ana@firma.example, ioana@firma.example, maria@firma.example, dana@firma.example, irina@firma.example, andrei.pop@firma.example si office@firma.example"
                        ElseIf rbtOnNet.Checked = True Then
                            tabTelOnline.SelectedTab = pagOnline
                            lblActivareDezactivare.Text = "          Pentru a activa aplicatia prin internet trebuie sa fiti inscris ca utilizator al produselor InterSOFT :"
                        ElseIf rbtOffNet.Checked = True Then
                            tabTelOnline.SelectedTab = pagOffline
                            lblActivareDezactivare.Text = "          1. Pentru a activa aplicatia trebuie sa aveti acces la o casuta de Email sau la un program mass-message (ex. Skype) sau la un utilitar Send-file (ex. wetransfer.com)" & vbCrLf & _
                                                  "          2. Pentru pasul urmator luati legatura cu InterSOFT  - numerele de contact le gasiti la adresa http://firma.example/echipa"
                        End If
                        ' For online activation Next stays hidden, because the wizard advances
                        ' from WebActivareOnline_DocumentCompleted once the key has arrived. Phone
                        ' and offline paths need Next to move on.
                        If rbtOnNet.Checked = True Then
                            'activare OnLine
                            btnNext.Visible = False
                        ElseIf rbtTel.Checked = True OrElse rbtOffNet.Checked = True Then
                            'activare Telefon sau OnLine - fara internet
                            btnNext.Visible = True
                        End If

                    ' Deactivation never offers account creation. The label only distinguishes
                    ' phone from any other choice.
                    Case TipCheieActivare.DezactivareLicente
                        rbtTel.Text = "Calculatorul nu este conectat la internet, dezactivez prin telefon"
                        rbtOnNet.Text = "Calculatorul este conectat la internet, dezactivez on-line"
                        lblCreareCont.Visible = False
                        btnCreareCont.Visible = False
                        btnCreareCont.Enabled = False

                        If rbtTel.Checked = True Then
                            lblActivareDezactivare.Text = "        Daca PC ul nu este conectat la internet puteti face activarea programelor InterSOFT prin :" & vbCrLf & _
                            "          1. Telefon: 0700 000 103, 0700 000 104, 0700 000 105, 0700 000 102, 0700 000 101, 0200 000 106 " & vbCrLf & _
                            "          2. Email: ana@firma.example, ioana@firma.example, maria@firma.example, dana@firma.example, irina@firma.example, andrei.pop@firma.example si office@firma.example"
                        Else
                            lblActivareDezactivare.Text = "          Pentru a dezactiva aplicatia prin internet trebuie sa fiti inscris ca utilizator al produselor InterSOFT :"
                        End If
                    Case TipCheieActivare.DezactivareCalculatoare
                        rbtTel.Text = "Calculatorul nu este conectat la internet, dezactivez prin telefon"
                        rbtOnNet.Text = "Calculatorul este conectat la internet, dezactivez on-line"
                        lblCreareCont.Visible = False
                        btnCreareCont.Visible = False
                        btnCreareCont.Enabled = False

                        If rbtTel.Checked = True Then
                            lblActivareDezactivare.Text = "        Daca PC ul nu este conectat la internet puteti face activarea programelor InterSOFT prin :" & vbCrLf & _
                            "          1. Telefon: 0700 000 103, 0700 000 104, 0700 000 105, 0700 000 102, 0700 000 101, 0200 000 106 " & vbCrLf & _
                            "          2. Email: ana@firma.example, ioana@firma.example, maria@firma.example, dana@firma.example, irina@firma.example, andrei.pop@firma.example si office@firma.example"
                        Else
                            lblActivareDezactivare.Text = "          Pentru a dezactiva calculatorul prin internet trebuie sa fiti inscris ca utilizator al produselor InterSOFT :"
                        End If

                End Select


        End Select

    End Sub

    ''' <summary>
    ''' Fires for every page the browser finishes loading, including the local fallback page and any
    ''' retry page this handler itself starts.
    ''' </summary>
    Private Sub WebActivareOnline_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebActivareOnline.DocumentCompleted
        'verific daca pe pagina web ai o eroare care sa ma anunte ca nu exista la nivel de internet
        If _esuatAnteriorIncarcareSiteCodActivare = False Then
            ' The title checks run only until one fallback to the local page has happened.
            ' BackPagina clears the flag, so a later visit checks titles again.
            Select Case WebActivareOnline.DocumentTitle
                ' A cancelled or missing page switches to the local help page under StartupPath.
                ' Setting the flag first stops that local page from being checked again.
                Case "Navigation Canceled", "HTTP 404 Not Found"
                    _esuatAnteriorIncarcareSiteCodActivare = True
                    WebActivareOnline.Stop()
                    Dim ud As Uri = New Uri("file://" & Application.StartupPath & "/Help/ISDPoffline/activare_online_fara_conexiune.html")
                    WebActivareOnline.Navigate(ud)

                Case "Internet Explorer cannot display the webpage"
                    ' When the failing address still has port 5555, the same query is retried on
                    ' the base path with ":5555" removed, and no fallback flag is set. Without the
                    ' port, the failure is final and the local page is shown.
                    If WebActivareOnline.Url.AbsoluteUri.IndexOf(":5555") > -1 AndAlso WebActivareOnline.Url.AbsoluteUri.IndexOf("activare_online_2012.aspx") > -1 Then
                        ' daca am primit raspunsul de la server *insert *update *request la pagina => asta s-a intamplat cand se incearca accesarea din Saga - varFinala - 
                        WebActivareOnline.Stop()
                        Dim clsFormatareRadioBtn As New clsFormatareRadioButton(_codAplicatieApelanta)
                        Dim adresaUrl As String = _caleActivareOnline.Replace(":5555", "") & "?firma=" & txtFirma.Text & "&pckey=" & PCkey.Replace(" ", "") & "&hasp=" & clsFormatareRadioButton._IDHasp & "&varapp=" & clsFormatareControl.VariantaString & "&hdd=" & Format(clsFormatareRadioBtn.getSerialFirstPartition(), "0000000000") & "&pachet=" & AppDisp._CodPachet
                        Dim ud As Uri = New Uri(adresaUrl)
                        Me.WebActivareOnline.Navigate(ud)
                    ElseIf WebActivareOnline.Url.AbsoluteUri.IndexOf("activare_online_2012.aspx") > -1 Then
                        'daca am primit eroare la incarcarea paginii => directInternet Explore
                        _esuatAnteriorIncarcareSiteCodActivare = True
                        WebActivareOnline.Stop()
                        Dim ud As Uri = New Uri("file://" & Application.StartupPath & "/Help/ISDPoffline/activare_online_fara_conexiune.html")
                        WebActivareOnline.Navigate(ud)
                    End If

                ' A Bad Request is retried on the port-less address with the same query string,
                ' without setting the fallback flag.
                Case "HTTP 400 Bad Request" ' eroare de MethodNot Allowed
                    WebActivareOnline.Stop()
                    Dim clsFormatareRadioBtn As New clsFormatareRadioButton(_codAplicatieApelanta)
                    Dim adresaUrl As String = _caleActivareOnline.Replace(":5555", "") & "?firma=" & txtFirma.Text & "&pckey=" & PCkey.Replace(" ", "") & "&hasp=" & clsFormatareRadioButton._IDHasp & "&varapp=" & clsFormatareControl.VariantaString & "&hdd=" & Format(clsFormatareRadioBtn.getSerialFirstPartition(), "0000000000") & "&pachet=" & AppDisp._CodPachet
                    Dim ud As Uri = New Uri(adresaUrl)
                    Me.WebActivareOnline.Navigate(ud)
            End Select
        End If
        ' The activation site signals completion by loading a URL containing "preluare_date". This
        ' check runs whether or not the title checks were skipped.
        If WebActivareOnline.Url.AbsoluteUri.IndexOf("preluare_date") > -1 Then
            ' The user code comes from the URL's id parameter. Only after the key is received and
            ' validarePagina passes does the wizard move on, with computer position 0.
            _codUser = CInt(getCodUser(WebActivareOnline.Url.AbsoluteUri))
            If receptionareCheieActivare(_codUser) Then
                If (validarePagina() = True) Then
                    NextPage(0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes everything after the first "&amp;id=" up to the end of the URL and converts it to
    ''' Long. For "...&amp;id=42" the result is 42, and with no "&amp;id=" it is -1. Any text after
    ''' the id, such as another parameter, makes the conversion throw.
    ''' </summary>
    Private Function getCodUser(ByVal adresaUrl As String) As Long
        Dim valoareCod As String = "-1"
        If adresaUrl.IndexOf("&id=") > -1 Then
            ' The start is the match position + 4, skipping the four characters of "&id=". The
            ' length is the rest of the string.
            valoareCod = adresaUrl.Substring(adresaUrl.IndexOf("&id=") + 4, adresaUrl.Length - adresaUrl.IndexOf("&id=") - 4)
        End If
        Return CType(valoareCod, Long)
    End Function

#End Region

#Region "Navigare pagina"

    ''' <summary>
    ''' Two stages. First the radio buttons for the tel/online page are adjusted from
    ''' _tipCheieActivare and the hardware key. Then the wizard moves on according to the current
    ''' tab. pozitieCalculator is used only when leaving the computers page.
    ''' </summary>
    Private Sub NextPage(Optional ByVal pozitieCalculator As Integer = 0)
        Dim posDtlsInstalari As New Point(107, 55)
        Dim clsFormatare As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
        Select Case _tipCheieActivare
            Case TipCheieActivare.ActivareLicente
                ''pagina de calculatori are identationarea inaltimii la 144 ceea ce e invalid mut OffLine mai spre sus si ascund optiounea la offline la server
                If clsFormatare.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                    ' With a hardware key present, the offline option is moved up to a fixed spot
                    ' on the page.
                    Dim pos As New Point(107, 144)
                    rbtOffNet.Location = pos
                    ' A server-type key offers offline only and checks it. Other keys lose the
                    ' online option, and phone is checked if neither phone nor offline already is.
                    If clsFormatare.getTipHASP() = clsFormatareCelulaGrid.tipuriHASP.server Then
                        rbtOnNet.Visible = False
                        rbtOnNet.Enabled = False
                        rbtTel.Visible = False
                        rbtTel.Enabled = False
                        rbtOffNet.Checked = True
                    Else
                        rbtOnNet.Visible = False
                        rbtOnNet.Enabled = False
                        If rbtOffNet.Checked = False AndAlso rbtTel.Checked = False Then
                            rbtTel.Checked = True
                        End If
                    End If
                Else
                    ' Without a hardware key, offline activation is never offered.
                    rbtOffNet.Visible = False
                    rbtOffNet.Enabled = False
                End If
            ' For both deactivation modes, a present hardware key forces phone and hides online.
            ' Without one, online is shown again, since an earlier pass may have hidden it.
            Case TipCheieActivare.DezactivareLicente
                If clsFormatare.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                    rbtOnNet.Visible = False
                    rbtOnNet.Enabled = False
                    rbtTel.Checked = True
                Else
                    rbtOnNet.Visible = True
                    rbtOnNet.Enabled = True
                End If
            Case TipCheieActivare.DezactivareCalculatoare
                If clsFormatare.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                    rbtOnNet.Visible = False
                    rbtOnNet.Enabled = False
                    rbtTel.Checked = True
                Else
                    rbtOnNet.Visible = True
                    rbtOnNet.Enabled = True
                End If
        End Select

        ' The page switch uses the tab shown now. Every page except the tel/online page leads to
        ' the tel/online page, formatted with release buttons enabled.
        Dim paginaSelectata As String = tabRegister.SelectedTab.Name
        Select Case paginaSelectata
            Case pagCalculatoare.Name
                ' The mode changes here, after the radio adjustment above. That adjustment
                ' therefore used the mode in force before this call.
                _tipCheieActivare = TipCheieActivare.DezactivareCalculatoare
                ' The local key is read for the chosen computer position and shown formatted. The
                ' activation key box is cleared for a fresh entry.
                PCkey = getCheieLocala(pozitieCalculator)
                txtCheieLocala.Text = FormatareCheieNumeric(PCkey, 5)
                txtCheieActivare.Text = ""
                formatarePagina(pagActivareDezactivareTelOnline.Name, True)
                tabRegister.SelectedTab = pagActivareDezactivareTelOnline
                btnBack.Enabled = True

            Case pagExpirareLicenta.Name
                PCkey = getCheieLocala(0)
                txtCheieLocala.Text = FormatareCheieNumeric(PCkey, 5)
                txtCheieActivare.Text = ""
                formatarePagina(pagActivareDezactivareTelOnline.Name, True)
                tabRegister.SelectedTab = pagActivareDezactivareTelOnline
                btnBack.Enabled = True

            Case pagLicentaPeServer.Name
                formatarePagina(pagActivareDezactivareTelOnline.Name, True)
                tabRegister.SelectedTab = pagActivareDezactivareTelOnline
                btnBack.Enabled = True

            Case pagInitiala.Name
                PCkey = getCheieLocala(0)
                txtCheieLocala.Text = FormatareCheieNumeric(PCkey, 5)
                txtCheieActivare.Text = ""
                formatarePagina(pagActivareDezactivareTelOnline.Name, True)
                tabRegister.SelectedTab = pagActivareDezactivareTelOnline
                btnBack.Enabled = True

            Case pagActivareDezactivareTelOnline.Name
                If rbtTel.Checked = True Then   ' activare prin telefon
                    ' Each completion branch proceeds only when register is True. Otherwise the
                    ' wizard stays on this page.
                    If register Then
                        Select Case _tipCheieActivare
                            Case TipCheieActivare.ActivareLicente, TipCheieActivare.DezactivareLicente
                                fillLicente(True)
                                tabRegister.SelectedTab = pagInitiala
                                dgvLicente.Location = posDtlsInstalari
                                formatarePagina(pagInitiala.Name, True)
                                If _tipCheieActivare = TipCheieActivare.DezactivareLicente Then
                                    lblActivareSucces.Text = "Aplicatiile selectate au fost dezactivate cu succes. " & vbCrLf & _
                                    "Cheia de control: " & clsFormatareRadioButton._dataCurentaClient.ToString() & clsFormatareRadioButton._sutimiCurenteClient
                                End If
                            Case TipCheieActivare.DezactivareCalculatoare
                                ' After a phone deactivation of computers, the list is redrawn
                                ' without release buttons, so Next, relabelled Finish, is the way
                                ' out.
                                formatarePagina(pagCalculatoare.Name, False)
                                tabRegister.SelectedTab = pagCalculatoare

                        End Select
                        lblActivareSucces.Visible = True
                        btnBack.Enabled = False
                        btnCancel.Visible = False
                        btnNext.Visible = True
                        btnNext.Text = "Finish"

                    End If
                ElseIf rbtOnNet.Checked Then
                    If register Then
                        fillLicente(False)
                        tabRegister.SelectedTab = pagInitiala
                        dgvLicente.Location = posDtlsInstalari
                        If _tipCheieActivare = TipCheieActivare.DezactivareLicente Then
                            lblActivareSucces.Text = "Aplicatiile selectate au fost dezactivate cu succes. " & vbCrLf & _
                            "Cheia de control: " & clsFormatareRadioButton._dataCurentaClient.ToString() & clsFormatareRadioButton._sutimiCurenteClient
                        ElseIf _tipCheieActivare = TipCheieActivare.ActivareLicente Then
                            ' This compares in two steps: (status = Prezent) = False. The 5-day
                            ' message therefore appears only when no hardware key is present.
                            If clsFormatare.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent = False Then
                                MessageBox.Show("Aplicatia s-a activat pentru 5 zile. In acest interval veti fi contactat de serviciul de asistenta GarneTo pentru activarea suplimentara pana la 15 zile", "Activare cu succes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                        lblActivareSucces.Visible = True
                        btnBack.Enabled = False
                        btnCancel.Visible = False
                        btnNext.Text = "Finish"
                        btnNext.Visible = True
                    End If
                ElseIf rbtOffNet.Checked Then
                    If register Then
                        ' A server-type key ends on the server licence page, filled by
                        ' fillContinutLicentaNET50. Any other key ends on the licence list.
                        If clsFormatare.getTipHASP() = clsFormatareCelulaGrid.tipuriHASP.server Then
                            fillContinutLicentaNET50()
                            tabRegister.SelectedTab = pagLicentaPeServer

                            btnBack.Enabled = False
                            btnCancel.Visible = False
                            btnNext.Text = "Finish"
                            btnNext.Visible = True
                        Else
                            fillLicente(True)
                            tabRegister.SelectedTab = pagInitiala
                            dgvLicente.Location = posDtlsInstalari
                            formatarePagina(pagInitiala.Name, True)

                            lblActivareSucces.Visible = True
                            btnBack.Enabled = False
                            btnCancel.Visible = False
                            btnNext.Visible = True
                            btnNext.Text = "Finish"
                        End If
                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Going back is only defined from the tel/online page. On other pages nothing happens.
    ''' </summary>
    Private Sub BackPagina()
        Select Case tabRegister.SelectedTab.Name
            Case pagActivareDezactivareTelOnline.Name
                ''  activez prin telefon           ///     activez online
                Dim clsFormatare As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()

                btnNext.Visible = True
                ' Clearing the flag lets the next browser load run the error-title checks again.
                _esuatAnteriorIncarcareSiteCodActivare = False
                ' Back returns to the page this kind of key started from: the server licence page
                ' for a present server-type key, otherwise the initial page.
                If clsFormatare.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent AndAlso clsFormatare.getTipHASP() = clsFormatareCelulaGrid.tipuriHASP.server Then
                    tabRegister.SelectedTab = pagLicentaPeServer
                Else
                    tabRegister.SelectedTab = pagInitiala
                End If

        End Select
    End Sub


    ''' <summary>
    ''' Appends the current page name to the undo list unless UndoPag is set. That flag marks a page
    ''' reached by undo, which is consumed once and not recorded again. The buttons are then reset
    ''' for the page now shown.
    ''' </summary>
    Private Sub RecordUndo()
        If Me.UndoPag Then
            Me.UndoPag = False
        Else
            Me.undo.Add(Me.tabRegister.SelectedTab.Name)
        End If
        ' daca pagina selectata de Undo este resetare cod activare, trebuie sa schimb ce stiu si sa afisez lucruri corespunzatoare
        Select Case Me.tabRegister.SelectedTab.Name

            Case pagLicentaPeServer.Name
                btnNext.Text = "Next >"
                btnBack.Enabled = False

            Case pagInitiala.Name
                btnNext.Text = "Next >"
                btnBack.Enabled = False

            Case pagActivareDezactivareTelOnline.Name
                Select Case _tipCheieActivare
                    Case TipCheieActivare.ActivareLicente

                    ' Deactivation of licences or computers always goes through phone here, hiding
                    ' online. Activation keeps whatever the radio buttons hold.
                    Case TipCheieActivare.DezactivareLicente
                        rbtOnNet.Visible = False
                        rbtOnNet.Enabled = False
                        rbtTel.Checked = True
                    Case TipCheieActivare.DezactivareCalculatoare
                        rbtOnNet.Visible = False
                        rbtOnNet.Enabled = False
                        rbtTel.Checked = True
                End Select
                btnBack.Enabled = True
                ' Online hides Next because the browser handler advances the wizard. Otherwise
                ' Next is shown with its normal caption in case it read Finish.
                If rbtOnNet.Checked Then
                    btnNext.Visible = False
                Else
                    btnNext.Visible = True
                    btnNext.Text = "Next >"
                End If
                btnBack.Enabled = True

        End Select
    End Sub

#End Region

#Region " Mesaje catre Serverul Licente Hasp "

    ''' <summary>
    ''' Closes the form with an OK result for the caller that showed it.
    ''' </summary>
    Private Sub OK()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Records an access-code request by email with TrimisCodAcces set to 0. Returns True once the
    ''' insert runs, or False after showing the error for any exception.
    ''' </summary>
    Private Function SolicitareCodAccesMail(ByVal emailUtilizator As String) As Boolean
        Dim sqlCommand As String = "INSERT INTO _SolicitariCodAccesMail (Email,TrimisCodAcces) VALUES (@Email,0)"
        Try
            myCommand.CommandText = sqlCommand
            ' myCommand is shared, so parameters from any earlier use are cleared before this one
            ' is added.
            myCommand.Parameters.Clear()
            ' A Nothing email is stored as an empty string.
            myCommand.Parameters.AddWithValue("@Email", If(emailUtilizator, ""))
            myCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MessageBox.Show("Operatia de solicitare cod acces a esuat, err: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Polls the database for the activation key of codContact and leaves it, with spaces removed,
    ''' in cheieActivare. Returns False when the user cancels, the key reads "invalid1", or a
    ''' database error occurs. The fixed sleeps block the calling thread.
    ''' </summary>
    Private Function receptionareCheieActivare(ByVal codContact As Integer) As Boolean
        Me.cheieActivare = ""
        Me.nrSecunde = 0
        validareConexiuneInternet()
        ' Waits four seconds before the first read, giving the key time to be written.
        Threading.Thread.Sleep(4000)
        While Me.cheieActivare = "" AndAlso Me.nrSecunde < 48

            ' nrSecunde grows by 6 per pass and the While stops at 48, so there are at most eight
            ' reads (6, 12, ... 48).
            Me.nrSecunde += 6
            If Me.nrSecunde > 48 Then
                MessageBox.Show("Probleme privind receptionarea cheii de activare. Asigurati-va ca mai sunteti conectat la internet si apelati din nou 'Activare OnLine'. " & "Daca problema persista sunati la unul din numerele 0700 000 101, 0700 000 102, 0700 000 103, 0700 000 104, 0700 000 105, 0200 000 106 pentru activare prin telefon.", "Atentie...", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Cursor = Cursors.Default
                Return False
            End If
            Try
                ' Reads the key column for this user code through the shared command.
                Me.myCommand.CommandText = "SELECT CheieFurnizor FROM _SolicitariCheieOnline_2012 WHERE codUser=" & codContact
                Me.cheieActivare = Me.myCommand.ExecuteScalar()
                ' An empty or missing key lets the user choose. Cancel ends with False; Retry
                ' waits three more seconds and reads again in the next pass.
                If Me.cheieActivare Is Nothing OrElse String.IsNullOrEmpty(Me.cheieActivare) Then
                    Me.cheieActivare = ""
                    If MessageBox.Show("Probleme privind receptionarea cheii de activare. Asigurati-va ca mai sunteti conectat la internet si apelati din nou 'Activare OnLine'. " & "Daca problema persista sunati la unul din numerele 0700 000 101, 0700 000 102, 0700 000 103, 0700 000 104, 0700 000 105, 0200 000 106 pentru activare prin telefon.", "Atentie...", System.Windows.Forms.MessageBoxButtons.RetryCancel, System.Windows.Forms.MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                        Cursor = Cursors.Default
                        Return False
                    Else
                        ' reincerc
                        Threading.Thread.Sleep(3000)
                        Continue While
                    End If
                End If
                ' The marker value is compared case-insensitively. It means this account can't
                ' activate online, so the key is cleared and the function returns False.
                If Me.cheieActivare.ToLower = "invalid1" Then
                    MessageBox.Show("Activarea cu acest Cont poate fi facuta prin: " & vbCrLf & _
                                      "     1. Telefon: 0700 000 101, 0700 000 102, 0700 000 103, 0700 000 104, 0700 000 105, 0200 000 106 " & vbCrLf & _
                                      "     2. Email: ana@firma.example, ioana@firma.example, maria@firma.example, dana@firma.example," & vbCrLf & _
                                      "               irina@firma.example, andrei.pop@firma.example si office@firma.example")
                    Me.cheieActivare = ""
                    Cursor = Cursors.Default
                    Return False
                End If


                ' Removing spaces leaves a non-empty key, which ends the While loop.
                Me.cheieActivare = Me.cheieActivare.Replace(" ", "").Trim


            Catch ex As Exception
                MessageBox.Show("Probleme privind receptionarea cheii de activare. Asigurati-va ca mai sunteti conectat la internet si apelati din nou 'Activare OnLine'. " & "Daca problema persista sunati la unul din numerele 0700 000 101, 0700 000 102, 0700 000 103, 0700 000 104, 0700 000 105, 0200 000 106 pentru activare prin telefon.", "Atentie...", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Cursor = Cursors.Default
                Return False
            End Try

        End While
        ' Reached once the loop stops, either because cheieActivare was filled or because the
        ' eight passes are used up.
        Return True
    End Function

#End Region


End Class
