' Handles the application's licence and protection checks: one pass at startup and one when the
' user re-registers from the main window. Each pass runs the protection dialog, decides from its
' result and the active modules whether the session may continue, then sets the window title and
' the licence-dependent components. It also maps toolbar position codes to the module they belong
' to, and it holds the tray and menu handlers that open helper forms, folders and the help file.
' SetAplVolatile keeps a shared in-memory list of per-message checkbox states, looked up by name.
' Option Compare Text makes string equality case-insensitive, which affects the "server" checks
' and the name lookup in SetAplVolatile.
Option Compare Text

Imports System.Data.SqlClient
Imports DevizD.clsConstante, DevizD.EdDev
Imports DevizD.clsUltiliFisier
Imports GarneTo
Imports GarneTo.Utilitare.clsUtilizatorSetariUtilizator
Imports DevizD.clsGenerareDeviz_DEPRECATED
Imports System.Management

Partial Public Class frmWinDoc
    Inherits GarneTo.Utilitare.frmWinDocBase

    ''' <summary>
    ''' Runs the startup protection check and returns False when the application must not continue.
    ''' It first derives an internal application id from the initial window. It then runs one of two
    ''' loops, chosen by the hardware key status, which call Protectie and may show the dialog.
    ''' After the loop it applies final checks on the last protection result. On success it sets the
    ''' window title and calls InitComponenteActiveLicente.
    ''' </summary>
    Private Function vizualizareFormatariComponente() As Boolean
        Dim retRezultatProtectie As FormatareControale.frmFormatareCheckBox.RezultatProtectie
        Dim VerificDD_IS As Boolean = True
        Dim iFormatareControale As New FormatareControale.frmFormatareCheckBox

        Dim citeste As Boolean = True
        Dim idAplicatieIntern As Integer
        ' Maps the configured initial window to an internal id from 11 to 15. Any other value
        ' falls back to 12, the same id as Ofertare.
        Select Case GarneTo.Utilitare.SetariFormatare.Fereastra_Initiala
            Case GarneTo.Utilitare.TipuriFerestreInitiale.AM
                idAplicatieIntern = 11
            Case GarneTo.Utilitare.TipuriFerestreInitiale.Ofertare
                idAplicatieIntern = 12
            Case GarneTo.Utilitare.TipuriFerestreInitiale.Contracte
                idAplicatieIntern = 13
            Case GarneTo.Utilitare.TipuriFerestreInitiale.DevizGeneral
                idAplicatieIntern = 14
            Case GarneTo.Utilitare.TipuriFerestreInitiale.PM
                idAplicatieIntern = 15
            Case Else
                idAplicatieIntern = 12
        End Select
        ' The parameter string is assigned to this instance before any of the install, key or
        ' protection calls below are made on it.
        iFormatareControale.setParametrii = "intern /" + CStr(idAplicatieIntern) + " /14 /" +
                                clsConstante.VariantaString.Trim + " /" + CStr(493) + " /" + clsConstante.released.Trim + " /" +
                                CStr(IIf(True = True, 14, 13)) + " /" + CStr(IIf(False = True, 14, 13)) + " /" +
                                CStr(IIf(False = True, 14, 13)) + " /c:\tmp\Ini.is"
        ' When getInstalat reports the application id as not installed, the registry values are
        ' copied for that id before protection runs.
        If Not iFormatareControale.getInstalat(idAplicatieIntern) Then
            iFormatareControale.copiereRegistriLocalMachineCurrentUser(idAplicatieIntern)
        End If

        Dim MyKey As Byte() = Nothing
        ' Default rights are set up before any protection call, so areModuleActive starts from
        ' those defaults.
        FormatareControale.clsDrepturiAplicatie.initializareDefaultDrepturiAplicatie()

        Dim objFormatareCelulaGrid As FormatareControale.clsFormatareCelulaGrid = FormatareControale.clsFormatareCelulaGrid.GetInstance()
        ' A PrezentaLicenta status selects the first loop, and any other status selects the
        ' second. The two loops differ in how cancelling the dialog is treated.
        Dim statut_chei As FormatareControale.clsFormatareCelulaGrid.StatutCheieHARD = iFormatareControale.validareCheieHARD()
        Dim MsgBoxAfisat As Boolean = False
        If (statut_chei = FormatareControale.clsFormatareCelulaGrid.StatutCheieHARD.PrezentaLicenta) Then
            ' Every path through this loop either exits, returns or sets citeste to False, so the
            ' dialog is shown at most once here.
            While (citeste = True)
                MyKey = Nothing
                retRezultatProtectie = iFormatareControale.Protectie()
                If (retRezultatProtectie = FormatareControale.frmFormatareCheckBox.RezultatProtectie.aplicatii_3_module AndAlso
                    retRezultatProtectie <> FormatareControale.frmFormatareCheckBox.RezultatProtectie.NUL_1_module) Then
                    ' This condition has an empty Then branch, so the loop exits only when modules
                    ' are active and the client date check passes for this id. Every other case
                    ' falls through to the dialog.
                    If (FormatareControale.clsDrepturiAplicatie.areModuleActive = False OrElse Not iFormatareControale.verifDataClient_DataExpirare(idAplicatieIntern, True)) Then
                    Else
                        citeste = False
                        Exit While
                    End If
                End If
                MsgBoxAfisat = True
                ' The registration scope depends on the result. NUL_User and CheiaHARD_expirata
                ' get none. aplicatii_3_module gets cheie_HASP_expirata when no module is active
                ' and ModificaFormatari otherwise. Every other result gets ModificaFormatari.
                If (retRezultatProtectie = FormatareControale.frmFormatareCheckBox.RezultatProtectie.NUL_User) Then
                    iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.none
                ElseIf (retRezultatProtectie = FormatareControale.frmFormatareCheckBox.RezultatProtectie.CheiaHARD_expirata) Then
                    iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.none
                ElseIf (retRezultatProtectie = FormatareControale.frmFormatareCheckBox.RezultatProtectie.aplicatii_3_module AndAlso
                        retRezultatProtectie <> FormatareControale.frmFormatareCheckBox.RezultatProtectie.NUL_1_module) Then
                    If (FormatareControale.clsDrepturiAplicatie.areModuleActive = False) Then
                        iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.cheie_HASP_expirata
                    Else
                        iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.ModificaFormatari
                    End If
                Else
                    iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.ModificaFormatari
                End If
                Dim ShowDialogRes As System.Windows.Forms.DialogResult = iFormatareControale.ShowDialog()
                ' If the user cancels with scope ModificaFormatari or cheie_HASP_expirata, startup
                ' is refused with message 5. Cancelling with scope none only ends the loop and
                ' leaves VerificDD_IS True.
                If (ShowDialogRes <> Windows.Forms.DialogResult.OK) Then
                    If (iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.ModificaFormatari OrElse
                        iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.cheie_HASP_expirata) Then
                        FormatareControale.clsFormatareMessageBox.MesajInformativ(5)
                        Return False
                    ElseIf (iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.none) Then
                        citeste = False
                        VerificDD_IS = True
                    End If
                    Continue While
                Else
                    ' Only confirming the dialog with scope none clears VerificDD_IS. That is the
                    ' one way an expired hardware key gets past the check after the loop.
                    If (iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.none) Then
                        VerificDD_IS = False
                    End If
                End If
                citeste = False
                Continue While
            End While
        Else
            ' Without a licence present, this loop repeats Protectie until the result is
            ' aplicatii_3_module with active modules and a passing date check. It shows the dialog
            ' again each time it does not pass.
            While (citeste = True)
                retRezultatProtectie = iFormatareControale.Protectie()
                If (retRezultatProtectie = FormatareControale.frmFormatareCheckBox.RezultatProtectie.aplicatii_3_module) Then
                    If (FormatareControale.clsDrepturiAplicatie.areModuleActive = False OrElse Not iFormatareControale.verifDataClient_DataExpirare(idAplicatieIntern, True)) Then
                    Else
                        citeste = False
                        Exit While
                    End If
                End If
                MsgBoxAfisat = True

                iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.ModificaFormatari
                ' Cancelling ends startup only when no module is active. If modules are active, a
                ' cancel just goes round the loop again and repeats the protection call.
                If (iFormatareControale.ShowDialog() <> Windows.Forms.DialogResult.OK) Then
                    If FormatareControale.clsDrepturiAplicatie.areModuleActive = False Then
                        FormatareControale.clsFormatareMessageBox.MesajInformativ(5)
                        iFormatareControale.Dispose()
                        Return False
                    End If
                End If
            End While
        End If
        ' Both loops exit normally only on aplicatii_3_module, so these branches act on results
        ' left by the first loop's dialog path. For example, CheiaHARD_expirata followed by Cancel
        ' keeps VerificDD_IS True and returns False with message 6.
        If (retRezultatProtectie = FormatareControale.frmFormatareCheckBox.RezultatProtectie.NUL_1_module) Then
            ' Clearing this flag makes the title step below take its branch without a licence.
            objFormatareCelulaGrid.getPrezentaHASP_laPornire = False
        ElseIf (retRezultatProtectie = FormatareControale.frmFormatareCheckBox.RezultatProtectie.NUL_User) Then
            If Not FormatareControale.clsDrepturiAplicatie.areModuleActive Then
                FormatareControale.clsFormatareMessageBox.MesajInformativ(6)
                Return False
            End If
        ElseIf (retRezultatProtectie = FormatareControale.frmFormatareCheckBox.RezultatProtectie.CheiaHARD_expirata) Then
            If VerificDD_IS = True Then
                FormatareControale.clsFormatareMessageBox.MesajInformativ(6)
                Return False
            End If
        End If
        ' The licence name appears in the title only in "server" mode, and the licence type only
        ' while modules are active and the key was present at startup. In every other case only
        ' the application type is passed.
        If (FormatareControale.clsDrepturiAplicatie.areModuleActive = True AndAlso objFormatareCelulaGrid.getPrezentaHASP_laPornire = True) Then
            Dim lConfigurareLicenta As String = GarneTo.Utilitare.Optim.getStringValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare"))
            ' Under Option Compare Text this comparison ignores case, so "Server" also selects the
            ' licence name.
            If (lConfigurareLicenta = "server") Then
                setNumeFereastra(GarneTo.Utilitare.Optim.getStringValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "NumeLicenta")),
                    FormatareControale.clsDrepturiAplicatie.tipLicenta.ToString, FormatareControale.clsDrepturiAplicatie.tipAplicatie.ToString)
            Else
                setNumeFereastra("", FormatareControale.clsDrepturiAplicatie.tipLicenta.ToString, FormatareControale.clsDrepturiAplicatie.tipAplicatie.ToString)
            End If
        Else
            setNumeFereastra("", "", FormatareControale.clsDrepturiAplicatie.tipAplicatie.ToString)
        End If
        InitComponenteActiveLicente()
        Return True
    End Function

    ''' <summary>
    ''' Re-runs registration from inside the running application. It closes the window with a
    ''' message when the protection result, the active modules or the client dates do not allow
    ''' continuing. Otherwise it rebuilds the title, the menus and the rights, then opens the first
    ''' window the rights permit.
    ''' </summary>
    Private Sub modificareFormatariComponente(ByVal activare As Boolean)
        Dim objFormatareCelulaGrid As FormatareControale.clsFormatareCelulaGrid
        Dim MyKey As Byte() = Nothing
        ' Disposing the active child removes it, so the next child becomes active. The loop ends
        ' only when no MDI child remains open.
        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Dispose()
        End While
        Dim iFormatareControale As New FormatareControale.frmFormatareCheckBox
        ' The segment after the application id depends on activare. The rest of the string matches
        ' the startup call except for the fixed application id.
        iFormatareControale.setParametrii = "intern /11 /" + CStr(IIf(activare = True, "14", "13")) + " /" +
                        clsConstante.VariantaString.Trim + " /" + CStr(493) + " /" + clsConstante.released.Trim + " /" +
                        CStr(IIf(True = True, 14, 13)) + " /" + CStr(IIf(False = True, 14, 13)) + " /" +
                        CStr(IIf(False = True, 14, 13)) + " /c:\tmp\Ini.is"
        Dim retRezultatProtectie As FormatareControale.frmFormatareCheckBox.RezultatProtectie
        ' The protection result is taken before the dialog is shown, so the NUL_1_module check
        ' below uses the state from before any change made in the dialog.
        retRezultatProtectie = iFormatareControale.Protectie()

        Dim lConfigurareLicenta As String = GarneTo.Utilitare.Optim.getStringValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare"))
        ' In "server" mode the dialog opens with scope none, otherwise with ModificaFormatari.
        If (lConfigurareLicenta = "server") Then
            iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.none
        Else
            iFormatareControale._ScopInregistrare = FormatareControale.frmFormatareCheckBox.ScopInregistrare.ModificaFormatari
        End If
        ' The dialog result is not inspected. The checks that follow depend only on the earlier
        ' protection result, on areModuleActive and on the date checks.
        iFormatareControale.ShowDialog()
        If (retRezultatProtectie = FormatareControale.frmFormatareCheckBox.RezultatProtectie.NUL_1_module) Then
            FormatareControale.clsFormatareMessageBox.MesajInformativ(1)
            Me.Close()
            Return
        ElseIf (FormatareControale.clsDrepturiAplicatie.areModuleActive = False) Then
            FormatareControale.clsFormatareMessageBox.MesajInformativ(2)
            Me.Close()
            Return
        End If

        ' The window closes only when the date check fails for all five internal ids, 11 through
        ' 15. A single passing id is enough to continue.
        If (Not iFormatareControale.verifDataClient_DataExpirare(11, False) AndAlso
            Not iFormatareControale.verifDataClient_DataExpirare(12, False) AndAlso
            Not iFormatareControale.verifDataClient_DataExpirare(13, False) AndAlso
            Not iFormatareControale.verifDataClient_DataExpirare(14, False) AndAlso
            Not iFormatareControale.verifDataClient_DataExpirare(15, False)) Then
            FormatareControale.clsFormatareMessageBox.MesajInformativ(3)
            Me.Close()
            Return
        End If
        objFormatareCelulaGrid = FormatareControale.clsFormatareCelulaGrid.GetInstance
        ' Unlike startup, this reads the current key status through getStatutCheieHASP instead of
        ' the flag recorded at startup.
        If (FormatareControale.clsDrepturiAplicatie.areModuleActive = True AndAlso objFormatareCelulaGrid.getStatutCheieHASP(False) = FormatareControale.clsFormatareCelulaGrid.StatutCheieHARD.PrezentaLicenta) Then
            Dim lConfigurareLicenta1 As String = GarneTo.Utilitare.Optim.getStringValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare"))
            If (lConfigurareLicenta1 = "server") Then
                setNumeFereastra(GarneTo.Utilitare.Optim.getStringValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "NumeLicenta")),
                                 FormatareControale.clsDrepturiAplicatie.tipLicenta.ToString, FormatareControale.clsDrepturiAplicatie.tipAplicatie.ToString)
            Else
                setNumeFereastra("", FormatareControale.clsDrepturiAplicatie.tipLicenta.ToString, FormatareControale.clsDrepturiAplicatie.tipAplicatie.ToString)
            End If
        Else
            setNumeFereastra("", "", FormatareControale.clsDrepturiAplicatie.tipAplicatie.ToString)
        End If
        InitComponenteActiveLicente()

        ' Menus are rebuilt before the rights check. VerificareDrepturi runs only when a user is
        ' logged in.
        setMeniuriModule()
        If Utilizatori.InfoUser IsNot Nothing Then
            VerificareDrepturi()
        End If
        ' Only one window opens, picked in the order Antemasuratoare, Ofertare, Decontare. With
        ' none of these rights, no window opens.
        If (FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Antemasuratoare) Then
            openWindow("frmAntemasuratoare")
        ElseIf (FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Ofertare) Then
            openWindow("frmOfertare")
        ElseIf (FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Decontare) Then
            openWindow("frmContracte")
        End If
    End Sub

    ''' <summary>
    ''' Tag attached to an entry for an open window. It pairs the form with a position code that
    ''' Modul reads as a NivelButoaneBara value.
    ''' </summary>
    Public Class tsFerestreActiveTag
        Private _formular As Form
        Private _pozitie As Integer
        Public Sub New(ByVal formular As Form, ByVal Pozitie As Integer)
            _formular = formular
            _pozitie = Pozitie
        End Sub
        Public ReadOnly Property Formular() As Form
            Get
                Return _formular
            End Get
        End Property
        Public ReadOnly Property Pozitie() As Integer
            Get
                Return _pozitie
            End Get
        End Property
        ''' <summary>
        ''' Finds the module by walking down from the position to the nearest defined
        ''' NivelButoaneBara member, then matching that member's name prefix. For example, 2205
        ''' steps down to 2201, EstListaResurse_2012, which gives Ofertare.
        ''' </summary>
        Public ReadOnly Property Modul() As GarneTo.Utilitare.enum_ModululFerestrei
            Get
                Dim tmpPozitie As Integer = _pozitie
                Dim tmpNivelButoaneBara As NivelButoaneBara
                ' An undefined enum value formats as its number, so IsNumeric marks a gap and the
                ' position is decremented. Values from 1 to 999 reach 0, Nedefinit. A negative
                ' position skips the loop and keeps the default, also Nedefinit.
                While (tmpPozitie >= 0)
                    tmpNivelButoaneBara = CType(tmpPozitie, NivelButoaneBara)
                    If (IsNumeric(tmpNivelButoaneBara.ToString) = False) Then
                        Exit While
                    End If
                    tmpPozitie -= 1
                End While
                ' Only the AM, Est, Dec, DG and PM prefixes map to modules. Nedefinit,
                ' Indicatoare, Resurse, Dictionare and WebBrowser all fall through to Undefined.
                ' Renaming a member changes how it is classified.
                Select Case True
                    Case tmpNivelButoaneBara.ToString.StartsWith("AM")
                        Return GarneTo.Utilitare.enum_ModululFerestrei.AM
                    Case tmpNivelButoaneBara.ToString.StartsWith("Est")
                        Return GarneTo.Utilitare.enum_ModululFerestrei.Ofertare
                    Case tmpNivelButoaneBara.ToString.StartsWith("Dec")
                        Return GarneTo.Utilitare.enum_ModululFerestrei.Contract
                    Case tmpNivelButoaneBara.ToString.StartsWith("DG")
                        Return GarneTo.Utilitare.enum_ModululFerestrei.DevizGeneral
                    Case tmpNivelButoaneBara.ToString.StartsWith("PM")
                        Return GarneTo.Utilitare.enum_ModululFerestrei.PM
                End Select
                Return GarneTo.Utilitare.enum_ModululFerestrei.Undefined
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Toolbar position codes grouped in blocks of one thousand per area, with variants such as
    ''' 2201 placed just above their base value. Modul depends on both the member names and the gaps
    ''' between values.
    ''' </summary>
    Private Enum NivelButoaneBara As Integer
        Nedefinit = 0
        AMInvestitii = 1000
        AMConfigurare = 1100
        AMEditor = 1200
        AMDosarRaportare = 1300
        EstInvestitii = 2000
        EstConfigurare = 2100
        EstListaResurse = 2200
        EstListaResurse_2012 = 2201
        EstEditareResursaLista = 2250
        EstBazaPret = 2300
        EstBazaPret_2012 = 2301
        EstEditor = 2400
        EstEditorUtilajeDotari = 2500
        EstRaportCumulativ = 2600
        EstDevizGeneral = 2700
        EstDosarRaportare = 2800
        EstComparativInvestitie = 2900
        EstPM = 2950
        DecInvestitii = 3000
        DecConfigurare = 3100
        DecListaResurse = 3200
        DecListaResurse_2012 = 3201
        DecEditareResursaLista = 3250
        DecEditor = 3400
        DecEditorUtilajeDotari = 3500
        DecDosarRaportare = 3700
        DecEditorDecInv = 3800
        DGSabloane = 4000
        DGSablon = 4100
        PMActivitati = 5000
        Indicatoare = 6000
        Resurse = 7000
        Dictionare = 8000
        WebBrowser = 9000
    End Enum

    ''' <summary>
    ''' Kinds of child window, numbered one after another from 0.
    ''' </summary>
    Private Enum tipuriFerestreCopil As Integer
        _necunoscut = 0
        _nimic = 1
        Child = 2
        Investitii_2011 = 3
        EditorDeviz = 4
        Indicatoare = 5
        Oferte = 6
        Parteneri = 7
        Dictionare = 8
        InvestitiiDevizGeneral = 9
        SabloaneDevizGeneral = 10
        EditareDevizGeneral = 11
        EditareNormaCompusa = 12
        Lista = 13
        Lista_2012 = 14
        RetetaArticol = 15
        Resurse = 16
        DosarRaportare = 17
        DosarRaportare1 = 18
        Echipamente = 19
        ParametriiDevize = 20
        PMActivitati = 21
        ComparativInvestitii = 22
        WebBrowser = 23
        SituatieDePlata = 24
    End Enum

#Region " Meniu Import/Export intern "

    Private Sub mnu_ImportInternOferteExcel_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_ImportInternOferteExcel.Click
        ' Opens the Excel import form without a modal wait, so several can be open at once.
        Dim F_ImportExcel As New frmImportExcel
        F_ImportExcel.Show()
    End Sub

    Private Sub mnu_ExportIntern_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_ExportIntern.Click
        Dim F_ExportIntern As New frmExportIntern
        F_ExportIntern.Show()
    End Sub

    Private Sub mnu_StergePreturiIntern_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_StergePreturiIntern.Click
        Dim frmStergerePreturi As New frmSelectDataIntern
        frmStergerePreturi.Text = "Stergere Preturi dupa criteriile"
    End Sub

    Private Sub mnu_ModificarePreturiProcentualIntern_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_ModificarePreturiProcentualIntern.Click
    End Sub

    Private Sub mnu_DublicarePreturiCuDataActualizataIntern_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_DublicarePreturiCuDataActualizataIntern.Click
    End Sub
#End Region

    Private Sub tsmiPregatirePreturiActuale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPregatirePreturiActuale.Click
        ' Shown modally, so the main window waits until this form closes.
        Dim PregatirePreturiActuale As New frmPregatirePreturiActuale
        PregatirePreturiActuale.ShowDialog()
    End Sub

    Private Sub tsmiNotify_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNotify_Exit.Click
        ' Closes the main window from the notification-area menu.
        Me.Close()
    End Sub

    Private Sub tsmiNotify_Afisare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNotify_Afisare.Click
        ' Restores the main window and brings it to the front from the notification-area menu.
        Me.Show()
        Me.BringToFront()
    End Sub

    Private Sub tsmiNotify_AdministrareBazeDeDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNotify_AdministrareBazeDeDate.Click
        ' Passes False to the authorisation-gated database administration routine.
        Call AdministrareDBIfAutorizat(False)
    End Sub

    Private Sub tsmiNotify_GarneToDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNotify_GarneToDate.Click
        ' The folder name is appended directly, so the parent path returned must end with a
        ' separator for the result to point inside it. The shell then opens the resulting folder.
        Dim tmpFolder As String = FormatareControale.clsFormatareCombo.getFolderParinteBazeDeDate(False)
        tmpFolder &= "GarneTo-Date"
        System.Diagnostics.Process.Start(tmpFolder)
    End Sub

    Private Sub tsmiNotify_Actualizare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNotify_Actualizare.Click
        Call VerificaActualizari()
    End Sub

    Private Sub tsmiNotify_AsistentaOnLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNotify_AsistentaOnLine.Click
        Call PornesteAsistentaOnline()
    End Sub

    Private Sub tsmiNotify_GarneToOnLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNotify_GarneToOnLine.Click
        ' Opens the address with the shell's default handler.
        System.Diagnostics.Process.Start("https://www.producator.example")
    End Sub

    Private Sub tsmiNotify_ManualDeUtilizare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNotify_ManualDeUtilizare.Click
        ' Opens the help file with the program the shell associates with its type.
        System.Diagnostics.Process.Start(CaleFisierHelp)
    End Sub

    Private Sub tsmiNotify_Videolectii_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNotify_Videolectii.Click
        System.Diagnostics.Process.Start("https://videolectii.example/canal")
    End Sub

    Private Sub tsmiStreseazaBD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiStreseazaBD.Click
        ' Opens the transaction form without a modal wait.
        Dim F As New frmTmpTranzactii
        F.Show()
    End Sub
End Class

''' <summary>
''' Shared, process-wide store of checkbox and result state for named messages. Entries are created
''' on first access and keep their state for as long as the process runs. Nothing is saved between
''' runs.
''' </summary>
Public Class SetAplVolatile
    ''' <summary>
    ''' Starting checkbox value for entries created from now on. Each named lookup first overwrites
    ''' it from SetariFormatare.Mesaje_de_avertizare_inactive.
    ''' </summary>
    Private Shared _bifatInitial As Boolean = False
    ''' <summary>
    ''' A value set here lasts only until the next named lookup, which reloads the field from the
    ''' settings before any entry is created.
    ''' </summary>
    Public Shared Property BifatImplicit() As Boolean
        Get
            Return SetAplVolatile._bifatInitial
        End Get
        Set(ByVal value As Boolean)
            SetAplVolatile._bifatInitial = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the entry with the given name, creating it when it is missing. A new entry takes its
    ''' checkbox value from the warnings setting at the moment of creation. An existing entry keeps
    ''' whatever bifat and rezultat callers last stored on it.
    ''' </summary>
    Private Shared ReadOnly Property SV_MsgBoxCheck(ByVal nume As String) As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            _bifatInitial = GarneTo.Utilitare.SetariFormatare.Mesaje_de_avertizare_inactive

            Dim StateReference As SetAplVolatile.MsgBoxCheckReferenceState = Nothing
            For Each refState As SetAplVolatile.MsgBoxCheckReferenceState In _SV_MsgBoxCheck
                ' Under Option Compare Text names match regardless of case, so names differing
                ' only in case share one entry.
                If (refState.nume = nume) Then
                    StateReference = refState
                    Exit For
                End If
            Next
            ' The list is searched from the start and the first match wins. Because a name is
            ' added only when no match is found, each name appears once.
            If (StateReference Is Nothing) Then
                StateReference = New SetAplVolatile.MsgBoxCheckReferenceState
                StateReference.nume = nume
                StateReference.bifat = _bifatInitial
                _SV_MsgBoxCheck.Add(StateReference)
            End If
            Return StateReference
        End Get
    End Property
    Private Shared _SV_MsgBoxCheck As New List(Of SetAplVolatile.MsgBoxCheckReferenceState)
    ''' <summary>
    ''' Changes only entries that already exist. Names first requested later still start from the
    ''' warnings setting.
    ''' </summary>
    Public Shared WriteOnly Property SetActivatedAllMsgBoxCheck() As Boolean
        Set(value As Boolean)
            For Each MsgBoxStateReference As SetAplVolatile.MsgBoxCheckReferenceState In _SV_MsgBoxCheck
                MsgBoxStateReference.bifat = value
            Next
        End Set
    End Property
    ''' <summary>
    ''' Mutable state for one message. Callers share the same instance for the same name, so a
    ''' change made by one caller is seen by every other.
    ''' </summary>
    Public Class MsgBoxCheckReferenceState
        Public Property bifat As Boolean = False
        ''' <summary>
        ''' Starts at None until a caller stores a dialog result here.
        ''' </summary>
        Public Property rezultat As DialogResult = DialogResult.None
        ''' <summary>
        ''' Friend, so code outside the assembly cannot rename an entry after it has been added to
        ''' the list.
        ''' </summary>
        Friend Property nume As String
    End Class
    ''' <summary>
    ''' Each of these properties calls SV_MsgBoxCheck with a fixed name, so the first read creates
    ''' the entry and later reads return that same instance.
    ''' </summary>
    Public Shared ReadOnly Property addArtRetArtNC As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtRetArtNC")
        End Get
    End Property
    Public Shared ReadOnly Property addArtFaraResurse As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtFaraResurse")
        End Get
    End Property
    Public Shared ReadOnly Property addArtNrResDepasit As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtNrResDepasit")
        End Get
    End Property
    Public Shared ReadOnly Property addArtCntResListaDepasit As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtCntResListaDepasit")
        End Get
    End Property
    Public Shared ReadOnly Property addArtUMResListaDiferit As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtUMResListaDiferit")
        End Get
    End Property
    Public Shared ReadOnly Property addArtCntResInlocuitaDepasit As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtCntResInlocuitaDepasit")
        End Get
    End Property
    Public Shared ReadOnly Property addArtNiciOResursaSelectata As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtNiciOResursaSelectata")
        End Get
    End Property
    Public Shared ReadOnly Property addArtRenuntInlocuireIncadrare As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtRenuntInlocuireIncadrare")
        End Get
    End Property
    Public Shared ReadOnly Property addArtCriteriuCautareNULL As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtCriteriuCautareNULL")
        End Get
    End Property
    Public Shared ReadOnly Property addartCautareAjunsSfarsitFaraRezultat As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addartCautareAjunsSfarsitFaraRezultat")
        End Get
    End Property
    Public Shared ReadOnly Property addArtCautareFaraRezultat As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtCautareFaraRezultat")
        End Get
    End Property
    Public Shared ReadOnly Property addArtSetareCantitateListaFaraReseurseSelectate As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("addArtSetareCantitateListaFaraReseurseSelectate")
        End Get
    End Property
    Public Shared ReadOnly Property EdDevPreiaGreutate As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("EdDevPreiaGreutate")
        End Get
    End Property
    Public Shared ReadOnly Property EdDevRenuntatDepasit As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("EdDevRenuntatDepasit")
        End Get
    End Property
    Public Shared ReadOnly Property EdDevCriteriuCautareNULL As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("EdDevCriteriuCautareNULL")
        End Get
    End Property
    Public Shared ReadOnly Property EdDevCautareFaraRezultat As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            ' The lookup name here differs from the property name. Any other code that needs this
            ' same entry must use "EdDevFaraRezultatCautare".
            Return SV_MsgBoxCheck("EdDevFaraRezultatCautare")
        End Get
    End Property
    Public Shared ReadOnly Property EdDevCautareAjunsSfarsitFaraRezultat As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("EdDevCautareAjunsSfarsitFaraRezultat")
        End Get
    End Property
    Public Shared ReadOnly Property EdSPDetasareDevize As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("EdSPDetasareDevize")
        End Get
    End Property
    Public Shared ReadOnly Property CalculCantitateStergereLinie As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("CalculCantitateStergereLinie")
        End Get
    End Property
    Public Shared ReadOnly Property CalculCantitateLungimeMaximaDepasita As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("CalculCantitateLungimeMaximaDepasita")
        End Get
    End Property
    Public Shared ReadOnly Property edResListaSalvareModificari As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("edResListaSalvareModificari")
        End Get
    End Property
    Public Shared ReadOnly Property edResListaManoperaFaraClasificareCategorie As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("edResListaManoperaFaraClasificareCategorie")
        End Get
    End Property
    Public Shared ReadOnly Property edResListaDecontareModificarePretNepermis As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("edResListaDecontareModificarePretNepermis")
        End Get
    End Property
    Public Shared ReadOnly Property edEchipAtasat_Renuntat As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("edEchipAtasat_Renuntat")
        End Get
    End Property
    Public Shared ReadOnly Property editRetetaNormaExistenta As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("editRetetaNormaExistenta")
        End Get
    End Property
    Public Shared ReadOnly Property stergereParametruDinReteta As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("stergereParametruDinReteta")
        End Get
    End Property
    Public Shared ReadOnly Property salvareModificari As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("salvareModificari")
        End Get
    End Property
    Public Shared ReadOnly Property afiseazaMesajDuplicare As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("afiseazaMesajDuplicare")
        End Get
    End Property
    Public Shared ReadOnly Property editarePretReferinta As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("editarePretReferinta")
        End Get
    End Property
    Public Shared ReadOnly Property ValoareNumericaGresita As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            Return SV_MsgBoxCheck("ValoareNumericaGresita")
        End Get
    End Property
    Public Shared ReadOnly Property AdaugareAutomataDevizeLaDG As SetAplVolatile.MsgBoxCheckReferenceState
        Get
            ' Same pattern as the other named entries. The state for this name is created on first
            ' read and shared from then on.
            Return SV_MsgBoxCheck("AdaugareAutomataDevizeLaDG")
        End Get
    End Property
End Class
