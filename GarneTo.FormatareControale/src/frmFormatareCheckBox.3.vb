' Fills and queries a license form: it parses the launch parameter string into shared settings,
' loads the license slots read by the hardware-key helper into the LicentaNET50 table and its
' grid, and answers questions about installation state, expiry dates, registry version values and
' the server database path. setParametrii has to run first, because it creates AppDisp, and
' AppDisp._CodPachet decides what getInstalat, getDataExpirare, GetVersiuneReg and
' AducInformatiiUninstalExistente return; only package code 12 gives non-default results. License
' and user data all come from the single instance returned by clsFormatareCelulaGrid.GetInstance.
' The registry helpers read flags under HKEY_CURRENT_USER, copy HKEY_LOCAL_MACHINE keys into it,
' or silently import uninstall.reg from the startup folder.
Imports System.Text
Imports System.Data.OleDb
Imports System.Security.Principal
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports Microsoft.Win32

Partial Public Class frmFormatareCheckBox
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Dezactivez checkboxul pentru o aplicatie daca nu e instalata sau daca se dezactiveaza licentele si aplicatia e instalata
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub disableCheckBoxActivareDezactivare()
        ' A row is locked when its state is "Neinstalat". It is also locked when the application
        ' is installed, its activation is anything other than "Full", and the form was opened in
        ' deactivation mode (parameter 13 in setParametrii). Rows that match none of these are
        ' left as they are, so this never unlocks a cell.
        For Each row As DataGridViewRow In dgvLicente.Rows
            If row.Cells(colStare.Name).Value = "Neinstalat" OrElse (row.Cells(colStare.Name).Value = "Instalat" AndAlso row.Cells(colActivat.Name).Value <> "Full" AndAlso _tipCheieActivare = TipCheieActivare.DezactivareLicente) Then
                ' The box is cleared before it is made read-only, so a locked row can never stay
                ' selected for activation or deactivation.
                row.Cells(colActActivezDezactivez.Name).Value = False
                row.Cells(colActActivezDezactivez.Name).ReadOnly = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Aflu daca o aplicatie este instalata sau nu
    ''' </summary>
    ''' <param name="codApp">codAplicatie</param>
    ''' <returns>returneaza starea</returns>
    ''' <remarks></remarks>

    Public Function getInstalat(ByVal codApp As Integer) As Boolean
        ' The installed codes come from one registry flag, so they are rebuilt on every call.
        ' AppDisp must already be set by setParametrii.
        Dim myInfoUinst As InformatiiUninstall = Me.AducInformatiiUninstalExistente()

        ' Only package 12 is handled. Any other package, or any code not listed below, ends at
        ' Return False. Code 16 is not among the cases, so it also yields False, even though
        ' AducInformatiiUninstalExistente adds it.
        Select Case AppDisp._CodPachet

            Case 12
                'daca e instalata DesignDetaliat
                Select Case codApp
                    Case 11
                        If myInfoUinst.Instalari.Contains(codApp) Then Return True
                    Case 12
                        If myInfoUinst.Instalari.Contains(codApp) Then Return True
                    Case 13
                        If myInfoUinst.Instalari.Contains(codApp) Then Return True
                    Case 14
                        If myInfoUinst.Instalari.Contains(codApp) Then Return True
                    Case 15
                        If myInfoUinst.Instalari.Contains(codApp) Then Return True
                    Case 17
                        If myInfoUinst.Instalari.Contains(codApp) Then Return True
                End Select

        End Select


        ' Reached for an unknown package, an unlisted code, or a listed code that is absent from
        ' Instalari.
        Return False

    End Function

    ''' <summary>
    ''' Metoda prin care se importa automat registrii din fisierul uninstall.reg
    ''' </summary>
    ''' <param name="codApp">codAplicatieCurent</param>
    ''' <returns>Succes/insucces</returns>
    ''' <remarks></remarks>
    Public Function copiereRegistriLocalMachineCurrentUser(ByVal codApp As Integer) As Boolean
        ' The file is looked up only in the application's startup folder. When it is missing,
        ' nothing runs and the function returns False.
        Dim locatieFisReg As String = Application.StartupPath & "\uninstall.reg"
        If (File.Exists(locatieFisReg)) Then
            ' Runs regedt32 from the system folder with /s, which imports the .reg file without a
            ' confirmation prompt. The path is quoted so a startup folder with spaces still works.
            Dim RegEdit As System.Diagnostics.Process = System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\regedt32.exe", "/s """ & Application.StartupPath & "\uninstall.reg" & """")
            ' The import has to finish before the function reports success; otherwise callers
            ' could read keys that are not written yet. True only means the process ran and
            ' exited, not that every key was imported.
            RegEdit.WaitForExit()
            RegEdit.Dispose()
            Return True
        End If
        Return False

    End Function


    ''' <summary>
    ''' Copies a key and its values from HKEY_LOCAL_MACHINE to the same relative path under
    ''' HKEY_CURRENT_USER, and with recursiv also copies every subkey. Key must be a full path
    ''' beginning with "HKEY_LOCAL_MACHINE\", because Registry.GetValue and Registry.SetValue need
    ''' the root name. The key must also exist under HKEY_LOCAL_MACHINE, or lmKey is Nothing.
    ''' </summary>
    Private Sub CopyRegistru(ByVal Key As String, ByVal recursiv As Boolean)
        ' Collapses doubled backslashes, as found in escaped .reg paths, so every Replace below
        ' matches a single separator.
        Key = Key.Replace("\\", "\")
        ' Creates the destination key first, so it exists even when the source has no values to
        ' copy. It is closed at once because SetValue opens its own handle.
        Using cuKey As RegistryKey = Registry.CurrentUser.CreateSubKey(Key.Replace("HKEY_LOCAL_MACHINE\", ""))
        End Using
        Dim subKeyName As String, itemName As String
        Using lmKey As RegistryKey = Registry.LocalMachine.OpenSubKey(Key.Replace("HKEY_LOCAL_MACHINE\", ""), False)
            For Each itemName In lmKey.GetValueNames
                ' Each value is read through the full HKEY_LOCAL_MACHINE path and written to the
                ' matching HKEY_CURRENT_USER path. A value missing at read time comes back as
                ' Nothing.
                Registry.SetValue(Key.Replace("HKEY_LOCAL_MACHINE", "HKEY_CURRENT_USER"), itemName, Registry.GetValue(Key, itemName, Nothing))
            Next
        End Using

        If recursiv Then
            ' The source key is opened a second time to list its subkeys. Each child path is built
            ' from the still-normalized full Key, so the recursion keeps the "HKEY_LOCAL_MACHINE\"
            ' prefix that the next level expects.
            Using lmSubKey As RegistryKey = Registry.LocalMachine.OpenSubKey(Key.Replace("HKEY_LOCAL_MACHINE\", ""), False)
                For Each subKeyName In lmSubKey.GetSubKeyNames
                    CopyRegistru(String.Concat(Key, "\", subKeyName), recursiv)
                Next
            End Using
        End If
    End Sub

    Private Function getMainFromUSB(ByVal nrLicente As Integer) As Byte()
        Dim toReturn As Byte()
        Dim c As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        ' Asks the helper for the number of license slots first, then for the main byte block
        ' sized by that count.
        toReturn = c.getArrBytesMain_HASP_NET50(c.getNumarLicente_HASP_NET50(Nothing, Type.GetType("System.Int64"), True))
        Return toReturn
    End Function
    Private Sub fillContinutLicentaNET50()
        ' The table is emptied before reading, so reloading never duplicates slots.
        DsLicentaServer1.LicentaNET50.Clear()

        Dim c As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        If c.GetUserCurent > -1 Then

        End If

        Dim robj As clsFormatareRadioButton
        Dim MainBuffer As Byte()
        Dim Main As Byte()

        Dim licenseInfo As Byte()

        ' The slot count is read from the key through the shared helper instance; later calls
        ' decode each slot from the Main block by its 1-based index.
        Dim nrLic As Integer = c.getNumarLicente_HASP_NET50(MainBuffer, Type.GetType("System.Int64"), True)

        ' Only 1 to 39 slots are accepted. A count of 0 or 40 shows "Licenta invalida" and leaves
        ' the table empty and the grid binding unchanged.
        If nrLic < 1 OrElse nrLic > 39 Then
            MessageBox.Show("Licenta invalida", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Main = c.getArrBytesMain_HASP_NET50(nrLic)
        licenseInfo = c.getArrBytesLicense
        Dim i As Integer

        Dim DataModul1 As Int64
        Dim DataModul2 As Int64
        Dim DataModul3 As Int64
        Dim DataModul4 As Int64
        Dim DataModul5 As Int64
        Dim DataModul6 As Int64
        Dim DataModul7 As Int64
        Dim DataModul8 As Int64
        Dim DataModul9 As Int64
        Dim DataModul10 As Int64
        Dim DataOraLogin As Int64

        Dim IDCalculatorConectat As String
        Dim NrCrtLicentaNET50 As Int64
        Dim NumeLicentaNET50 As String
        Dim NumeCalculatorConectat As String
        Dim TipAcces As Int64
        Dim parolaLicenta As String


        ' Slots are numbered from 1 to nrLic, and every field of slot i is decoded from the same
        ' Main block.
        For i = 1 To nrLic

            NrCrtLicentaNET50 = c.getNrCrt_HASP_NET50(Main, Type.GetType("System.Int64"), i, False)
            NumeLicentaNET50 = c.getNumeLicenta_HASP_NET50(Main, Type.GetType("System.String"), i, False)
            TipAcces = c.getTipAcces_HASP_NET50(Main, Type.GetType("System.Int64"), i, False)

            DataModul1 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 1, False)
            DataModul2 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 2, False)
            DataModul3 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 3, False)
            DataModul4 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 4, False)
            DataModul5 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 5, False)
            DataModul6 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 6, False)
            DataModul7 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 7, False)
            DataModul8 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 8, False)
            DataModul9 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 9, False)
            DataModul10 = c.getDataModul_HASP_NET50(Main, Type.GetType("System.Int64"), i, 10, False)

            ' Cleared for each slot so a value from the previous slot cannot carry over.
            IDCalculatorConectat = ""

            ' Outside remote mode the connected-computer ID is decoded as Int64. In remote mode it
            ' is decoded as SByte with the last flag set to True.
            If c.getModDeLucru <> clsFormatareCelulaGrid.moduriDeLucru.remote Then
                IDCalculatorConectat = c.getIDcalcConectat_HASP_NET50(Main, Type.GetType("System.Int64"), i, False)

            Else
                IDCalculatorConectat = c.getIDcalcConectat_HASP_NET50(Main, Type.GetType("System.SByte"), i, True)

            End If
            NumeCalculatorConectat = c.getNumeCalculatorConectat_HASP_NET50(Main, Type.GetType("System.String"), i, False)
            DataOraLogin = c.getDataOraLogin_HASP_NET50(Main, Type.GetType("System.Int64"), i, False)
            parolaLicenta = c.getParolaLicenta_HASP_NET50(Main, Type.GetType("System.String"), i, False)
            ' Date fields are passed as raw numbers; addLicentaNET50 turns them into display text.
            addLicentaNET50(NrCrtLicentaNET50, NumeLicentaNET50, TipAcces, DataModul1, DataModul2, DataModul3, DataModul4, DataModul5, DataModul6, DataModul7, DataModul8, DataModul9, DataModul10, IDCalculatorConectat, NumeCalculatorConectat, DataOraLogin, parolaLicenta)

        Next


        ' Accepting changes marks the freshly added rows as unchanged, so the table holds no
        ' pending inserts.
        DsLicentaServer1.LicentaNET50.AcceptChanges()
        ' Sorting the default view by NrCrt makes the grid show slots in key order, whatever order
        ' they were added in.
        DsLicentaServer1.LicentaNET50.DefaultView.Sort = "NrCrt"
        robj = New clsFormatareRadioButton(_codAplicatieApelanta)

        If c.getModDeLucru <> clsFormatareCelulaGrid.moduriDeLucru.remote Then
            ' The stored registry position must be between 1 and 39, and the stored name must be
            ' non-empty and pass validation against the first partition's serial before a row is
            ' marked connected. Select must then find a row with that NrCrt, or indexing (0)
            ' fails.
            If c.getPozitieLicentaInReg_NET50 > 0 AndAlso c.getPozitieLicentaInReg_NET50 < 40 AndAlso c.getNumeLicentaInReg_NET50 <> "" AndAlso c.validarePozitieLicentaInReg(c.getPozitieLicentaInReg_NET50, c.getNumeLicentaInReg_NET50, robj.getSerialFirstPartition) Then

                DsLicentaServer1.LicentaNET50.Select("NrCrt=" & c.getPozitieLicentaInReg_NET50)(0)("Conectat") = True

            End If

        Else
            Dim md5CalcConTermId As MD5CryptoServiceProvider
            Dim arrBytesTermID As Byte()
            Dim TermIDctc As String
            md5CalcConTermId = New MD5CryptoServiceProvider

            ' In remote mode the terminal ID is derived from the Windows user name rather than a
            ' disk serial.
            arrBytesTermID = Encoding.ASCII.GetBytes(Environment.UserName)

            ' MD5 always produces 16 bytes, which Base64 encodes as 24 characters. Only the first
            ' 5 are kept as the terminal ID passed to the remote validation.
            arrBytesTermID = md5CalcConTermId.ComputeHash(arrBytesTermID)
            TermIDctc = Convert.ToBase64String(arrBytesTermID).Substring(0, 5)

            ' Uses the same 1 to 39 and non-empty-name checks as local mode, but validates against
            ' the terminal ID instead of the partition serial.
            If c.getPozitieLicentaInReg_NET50 > 0 AndAlso c.getPozitieLicentaInReg_NET50 < 40 AndAlso c.getNumeLicentaInReg_NET50 <> "" AndAlso c.validarePozitieLicentaInReg_remote(c.getPozitieLicentaInReg_NET50, c.getNumeLicentaInReg_NET50, TermIDctc) Then

                DsLicentaServer1.LicentaNET50.Select("NrCrt=" & c.getPozitieLicentaInReg_NET50)(0)("Conectat") = True

            End If
        End If

        ' With auto-generation off, only the columns defined on the grid are shown.
        dgvLicentaNET50.AutoGenerateColumns = False
        ' Setting DataSource to Nothing first forces the grid to rebind even though the same table
        ' object is assigned again.
        dgvLicentaNET50.DataSource = Nothing
        dgvLicentaNET50.DataSource = DsLicentaServer1.LicentaNET50
    End Sub

    ''' <summary>
    ''' Turns one decoded slot into a display row. Numbers become text, and dates are formatted
    ''' here, so the table holds only text for these columns.
    ''' </summary>
    Private Sub addLicentaNET50(ByVal nrCrt As Int64, _
                            ByVal numeLicenta As String, _
                            ByVal tipAcces As Int64, _
                            ByVal dataModul1 As Int64, _
                            ByVal dataModul2 As Int64, _
                            ByVal dataModul3 As Int64, _
                            ByVal dataModul4 As Int64, _
                            ByVal dataModul5 As Int64, _
                            ByVal dataModul6 As Int64, _
                            ByVal dataModul7 As Int64, _
                            ByVal dataModul8 As Int64, _
                            ByVal dataModul9 As Int64, _
                            ByVal dataModul10 As Int64, _
                            ByVal IDcalcConectat As String, _
                            ByVal numeCalcConectat As String, _
                              ByVal DataOraLogin As Int64, _
                              ByVal parolaLicenta As String)


        Dim newRow As DataRow
        newRow = DsLicentaServer1.LicentaNET50.NewRow
        ' Every row starts as not connected; fillContinutLicentaNET50 later sets at most one row
        ' to True.
        newRow("Conectat") = False
        newRow("NrCrt") = nrCrt
        newRow("NumeLicenta") = numeLicenta
        ' Access types 1 and 2 both show as "full". Any other value, including 0, shows as "read
        ' only".
        newRow("TipAcces") = IIf((tipAcces = 2) Or (tipAcces = 1), "full", "read only").ToString

        ' Module dates are OLE Automation day numbers. A positive value becomes dd.MM.yyyy text,
        ' while 0 or a negative value leaves the cell empty.
        newRow("DataModul1") = (IIf(dataModul1 > 0, Format(DateTime.FromOADate(dataModul1), "dd.MM.yyyy").ToString, ""))
        newRow("DataModul2") = (IIf(dataModul2 > 0, Format(DateTime.FromOADate(dataModul2), "dd.MM.yyyy").ToString, ""))
        newRow("DataModul3") = (IIf(dataModul3 > 0, Format(DateTime.FromOADate(dataModul3), "dd.MM.yyyy").ToString, ""))
        newRow("DataModul4") = (IIf(dataModul4 > 0, Format(DateTime.FromOADate(dataModul4), "dd.MM.yyyy").ToString, ""))
        newRow("DataModul5") = (IIf(dataModul5 > 0, Format(DateTime.FromOADate(dataModul5), "dd.MM.yyyy").ToString, ""))
        newRow("DataModul6") = IIf(dataModul6 > 0, Format(DateTime.FromOADate(dataModul6), "dd.MM.yyyy").ToString, "")
        newRow("DataModul7") = (IIf(dataModul7 > 0, Format(DateTime.FromOADate(dataModul7), "dd.MM.yyyy").ToString, ""))
        newRow("DataModul8") = IIf(dataModul8 > 0, Format(DateTime.FromOADate(dataModul8), "dd.MM.yyyy").ToString, "")
        newRow("DataModul9") = IIf(dataModul9 > 0, Format(DateTime.FromOADate(dataModul9), "dd.MM.yyyy").ToString, "")
        newRow("DataModul10") = (IIf(dataModul10 > 0, Format(DateTime.FromOADate(dataModul10), "dd.MM.yyyy").ToString, ""))
        newRow("IDcalculatorConectat") = IDcalcConectat
        newRow("NumeCalculatorConectat") = numeCalcConectat
        ' Only a positive login value is converted. Zero or negative leaves the column empty.
        If DataOraLogin > 0 Then


            ' The stored login value is an OLE Automation date multiplied by 100000. For example,
            ' 4500050000 / 100000 = 45000.5, which is day 45000 at 12:00. Decimal division keeps
            ' the fraction exact before conversion.
            Dim divLoginDate As Decimal = Decimal.Divide(New Decimal(DataOraLogin), New Decimal(100000))
            ' The hh specifier gives a 12-hour hour with no AM/PM marker, so 13:00 and 01:00 look
            ' the same.
            newRow("DataOraLogin") = Format(DateTime.FromOADate(divLoginDate), "dd.MM.yyyy hh:mm").ToString
        Else
            newRow("DataOraLogin") = ""
        End If
        newRow("ParolaLicenta") = parolaLicenta

        DsLicentaServer1.LicentaNET50.Rows.Add(newRow)

    End Sub


    ''' <summary>
    ''' Parses a "/"-separated parameter string into form fields and shared clsFormatareControl
    ''' settings. Indexes up to 8 are read directly, so the string needs at least nine segments, and
    ''' each numeric segment must convert to Integer.
    ''' </summary>
    Public WriteOnly Property setParametrii() As String
        Set(ByVal value As String)

            _parametrii = value
            Dim arrParam As String()

            arrParam = _parametrii.Split("/")

            ' Segment 1 is the calling application's code; code 4 also turns on DinSetup.
            _codAplicatieApelanta = CType(arrParam(1).Trim(), Integer)
            If _codAplicatieApelanta = 4 Then
                clsFormatareControl.DinSetup = True
            End If

            'Tip Apelare Activare / Dezactivare
            If CType(arrParam(2).Trim(), Integer) = 13 Then
                _tipCheieActivare = TipCheieActivare.DezactivareLicente
            ElseIf CType(arrParam(2).Trim(), Integer) = 14 Then
                _tipCheieActivare = TipCheieActivare.ActivareLicente
            Else
                _tipCheieActivare = TipCheieActivare.ActivareLicente
            End If

            clsFormatareControl.VariantaString = arrParam(3).Trim()
            clsFormatareControl.Varianta = arrParam(4).Trim()
            clsFormatareControl.Released = arrParam(5).Trim()

            Dim c As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
            ' The Demo flag depends only on whether the hardware key is reported present, not on
            ' any parameter segment.
            If c.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                clsFormatareControl.Demo = False
            Else
                clsFormatareControl.Demo = True
            End If


            ' Segments 7 and 8 work the same way: only 14 sets the flag to True; 13 or any other
            ' number sets it False.
            If (CType(arrParam(7).Trim, Integer)) = 13 Then clsFormatareControl.Alfa = False _
                Else If CType(arrParam(7).Trim(), Integer) = 14 Then clsFormatareControl.Alfa = True _
                Else clsFormatareControl.Alfa = False

            If (CType(arrParam(8).Trim, Integer)) = 13 Then clsFormatareControl.Beta = False _
                Else If CType(arrParam(8).Trim(), Integer) = 14 Then clsFormatareControl.Beta = True _
                Else clsFormatareControl.Beta = False

            ' Every segment from index 9 on is joined with single spaces into CaleTempIni. For
            ' example, "a", "b" becomes "a b " before the trim below. With nine segments or fewer,
            ' the value that was already there is kept.
            If arrParam.Length > 9 Then
                clsFormatareControl.CaleTempIni = ""
                For i As Integer = 9 To arrParam.Length - 1
                    clsFormatareControl.CaleTempIni = clsFormatareControl.CaleTempIni + arrParam(i).Trim + " "
                Next
            End If

            clsFormatareControl.CaleTempIni = clsFormatareControl.CaleTempIni.Trim
            ' AppDisp is built last, from the application code parsed above. Package-dependent
            ' members need it, so they only work after this setter has run.
            AppDisp = New clsFormatareTree(_codAplicatieApelanta)

        End Set
    End Property
    ''' <summary>
    ''' Works on the string stored by setParametrii, so it must be called after that setter. It
    ''' returns False only when there are fewer than 8 segments.
    ''' </summary>
    Public Function validareParametrii() As Boolean

        If _parametrii.Split("/").Length < 8 Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Returns the current user's expiry for an application code in package 12. With tip "string",
    ''' an expiry more than 365 days past today gives "niciodata"; for example, 400 days ahead gives
    ''' "niciodata", while 30 days ahead gives a dd/MM/yyyy date. With tip "date", a date whose year
    ''' is past 2050 is replaced by a fixed far-future date. Any other tip returns the raw number.
    ''' Results convert to String, and codes or packages not listed return Nothing.
    ''' </summary>
    Private ReadOnly Property getDataExpirare(ByVal tipAPP As Integer, ByVal tip As String) As String
        Get
            Dim AnDataPermanenta As Integer
            Dim c As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
            AnDataPermanenta = 2050
            Select Case AppDisp._CodPachet

                Case 12
                    Select Case tipAPP
                        Case 11
                            Select Case tip
                                Case "string"
                                    ' Today.ToOADate is midnight today, so the difference counts
                                    ' whole days plus any fraction in the stored expiry value.
                                    If c.DataExpirareAntemasuratoare(c.GetUserCurent) - Today.ToOADate > 365 Then
                                        Return "niciodata"
                                    Else
                                        Return Format(DateTime.FromOADate(c.DataExpirareAntemasuratoare(c.GetUserCurent)), "dd/MM/yyyy")
                                    End If
                                Case "date"
                                    Dim d As Date = DateTime.FromOADate(c.DataExpirareAntemasuratoare(c.GetUserCurent))

                                    If d.Year > AnDataPermanenta Then
                                        Dim dP As New Date(2100, 12, 31)
                                        Return dP
                                    Else
                                        Return DateTime.FromOADate(c.DataExpirareAntemasuratoare(c.GetUserCurent))

                                    End If

                                Case Else
                                    Return c.DataExpirareAntemasuratoare(c.GetUserCurent)
                            End Select
                        Case 12
                            Select Case tip
                                Case "string"
                                    If c.DataExpirareEstimator(c.GetUserCurent) - Today.ToOADate > 365 Then
                                        Return "niciodata"
                                    Else
                                        Return Format(DateTime.FromOADate(c.DataExpirareEstimator(c.GetUserCurent)), "dd/MM/yyyy")

                                    End If
                                Case "date"
                                    Dim d As Date = DateTime.FromOADate(c.DataExpirareEstimator(c.GetUserCurent))

                                    If d.Year > AnDataPermanenta Then
                                        Dim dP As New Date(2100, 12, 31)
                                        Return dP
                                    Else
                                        Return DateTime.FromOADate(c.DataExpirareEstimator(c.GetUserCurent))

                                    End If

                                Case Else
                                    Return c.DataExpirareEstimator(c.GetUserCurent)
                            End Select
                        Case 13
                            Select Case tip
                                Case "string"
                                    If c.DataExpirareDecontare(c.GetUserCurent) - Today.ToOADate > 365 Then
                                        Return "niciodata"
                                    Else
                                        Return Format(DateTime.FromOADate(c.DataExpirareDecontare(c.GetUserCurent)), "dd/MM/yyyy")

                                    End If
                                Case "date"
                                    Dim d As Date = DateTime.FromOADate(c.DataExpirareDecontare(c.GetUserCurent))

                                    If d.Year > AnDataPermanenta Then
                                        Dim dP As New Date(2100, 12, 31)
                                        Return dP
                                    Else
                                        Return DateTime.FromOADate(c.DataExpirareDecontare(c.GetUserCurent))

                                    End If
                                Case Else
                                    Return c.DataExpirareDecontare(c.GetUserCurent)
                            End Select

                        Case 14
                            Select Case tip '-DO
                                Case "string"
                                    If c.DataExpirareOfertare(c.GetUserCurent) - Today.ToOADate > 365 Then
                                        Return "niciodata"
                                    Else
                                        Return Format(DateTime.FromOADate(c.DataExpirareOfertare(c.GetUserCurent)), "dd/MM/yyyy")

                                    End If
                                Case "date"
                                    Dim d As Date = DateTime.FromOADate(c.DataExpirareOfertare(c.GetUserCurent))

                                    If d.Year > AnDataPermanenta Then
                                        Dim dP As New Date(2100, 12, 31)
                                        Return dP
                                    Else
                                        Return DateTime.FromOADate(c.DataExpirareOfertare(c.GetUserCurent))

                                    End If
                                Case Else
                                    Return c.DataExpirareOfertare(c.GetUserCurent)

                            End Select

                        Case 15
                            Select Case tip '-DPM
                                Case "string"
                                    If c.DataExpirareProjectManager(c.GetUserCurent) - Today.ToOADate > 365 Then
                                        Return "niciodata"
                                    Else
                                        Return Format(DateTime.FromOADate(c.DataExpirareProjectManager(c.GetUserCurent)), "dd/MM/yyyy")

                                    End If
                                Case "date"
                                    Dim d As Date = DateTime.FromOADate(c.DataExpirareProjectManager(c.GetUserCurent))

                                    If d.Year > AnDataPermanenta Then
                                        Dim dP As New Date(2100, 12, 31)
                                        Return dP
                                    Else
                                        Return DateTime.FromOADate(c.DataExpirareProjectManager(c.GetUserCurent))

                                    End If
                                Case Else
                                    Return c.DataExpirareProjectManager(c.GetUserCurent)
                            End Select

                        Case 16
                            Select Case tip '-DPC
                                Case "string"
                                    If c.DataExpirareComparativ(c.GetUserCurent) - Today.ToOADate > 365 Then
                                        Return "niciodata"
                                    Else
                                        Return Format(DateTime.FromOADate(c.DataExpirareComparativ(c.GetUserCurent)), "dd/MM/yyyy")

                                    End If
                                Case "date"
                                    Dim d As Date = DateTime.FromOADate(c.DataExpirareComparativ(c.GetUserCurent))

                                    If d.Year > AnDataPermanenta Then
                                        Dim dP As New Date(2100, 12, 31)
                                        Return dP
                                    Else
                                        Return DateTime.FromOADate(c.DataExpirareComparativ(c.GetUserCurent))

                                    End If
                                Case Else
                                    Return c.DataExpirareComparativ(c.GetUserCurent)

                            End Select
                        Case 17
                            Select Case tip '-DM
                                Case "string"
                                    If c.DataExpirareMentenanta(c.GetUserCurent) - Today.ToOADate > 365 Then
                                        Return "niciodata"
                                    Else
                                        Return Format(DateTime.FromOADate(c.DataExpirareMentenanta(c.GetUserCurent)), "dd/MM/yyyy")

                                    End If
                                Case "date"
                                    ' For code 17 the "date" branch has no year cap, so the
                                    ' converted expiry is returned as it is.
                                    Return DateTime.FromOADate(c.DataExpirareMentenanta(c.GetUserCurent))
                                Case Else
                                    Return c.DataExpirareMentenanta(c.GetUserCurent)

                            End Select
                    End Select
            End Select
        End Get


    End Property
    ''' <summary>
    ''' With no declared return type this returns Object. For package 12 and codes 11 to 16 it
    ''' returns the version text ("VersiuneDDStr") when str is True, or the version value
    ''' ("VersiuneDD") otherwise. Every other case returns 0.
    ''' </summary>
    Private Function GetVersiuneReg(ByRef tipAPP As Integer, ByVal str As Boolean)
        Dim regversiuneDDkey As RegistryKey
        Dim regversiuneISCMkey As RegistryKey
        Dim regversiuneCMkey As RegistryKey

        ' All three keys are opened up front; OpenSubKey yields Nothing for a missing key, so each
        ' Close below is guarded.
        regversiuneDDkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(sRegVersiuneDD)
        regversiuneISCMkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(sRegVersiuneISCM)
        regversiuneCMkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(sRegVersiuneCM)

        Try
            Select Case AppDisp._CodPachet

                Case 12
                    Select Case tipAPP
                        Case 11, 12, 13, 14, 15, 16

                            If str = True Then
                                Return regversiuneDDkey.GetValue("VersiuneDDStr")
                            Else
                                Return regversiuneDDkey.GetValue("VersiuneDD")
                            End If

                    End Select

            End Select

        Catch ex As Exception
            ' A missing DD key fails on GetValue and lands here, so callers get 0 instead of an
            ' exception.
            Return 0
        Finally
            ' The Finally block closes every key that was opened, on both the return path and the
            ' error path.
            If regversiuneDDkey IsNot Nothing Then regversiuneDDkey.Close()
            If regversiuneISCMkey IsNot Nothing Then regversiuneISCMkey.Close()
            If regversiuneCMkey IsNot Nothing Then regversiuneCMkey.Close()
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Builds the list of installed application codes from a single HKCU flag. When InstalatDD
    ''' equals 1 in package 12, all seven codes 11 to 17 are added; otherwise the list stays empty.
    ''' </summary>
    Private Function AducInformatiiUninstalExistente() As InformatiiUninstall
        Dim infoUins As New InformatiiUninstall

        Select Case AppDisp._CodPachet

            Case 12
                If Me.IntoarceValRegDD(HKEY_registru.HKCU, "InstalatDD") = 1 Then

                    infoUins.Instalari.Add(11) 'AM
                    infoUins.Instalari.Add(12) 'DD
                    infoUins.Instalari.Add(13) 'D
                    infoUins.Instalari.Add(14) 'DO
                    infoUins.Instalari.Add(15) 'DPM
                    infoUins.Instalari.Add(16) 'DPC
                    infoUins.Instalari.Add(17) 'DM
                End If
        End Select
        Return infoUins
    End Function

    ''' <summary>
    ''' Returns the computer identifier produced by getIDcalculator with argument 1.
    ''' </summary>
    Public Function getSerialHDD() As String
        Dim obj As clsFormatareRadioButton = New clsFormatareRadioButton(_codAplicatieApelanta)

        Return obj.getIDcalculator(1)

    End Function
    Public Function getTipID() As Integer
        Dim obj As clsFormatareRadioButton = New clsFormatareRadioButton(_codAplicatieApelanta)

        ' Argument 2 asks getIDcalculator for the identifier type, converted with CInt, so a
        ' non-numeric result throws.
        Return CInt(obj.getIDcalculator(2))

    End Function
    ''' <summary>
    ''' Returns "nedefinit" when no current user is set (-1) or the user's stored server path is
    ''' empty; otherwise it returns the stored path.
    ''' </summary>
    Public Function getCaleDBserver() As String
        Dim c As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
        If c.GetUserCurent = -1 Then Return "nedefinit"
        If c.CaleaBDserver(c.GetUserCurent) = "" Then Return "nedefinit"
        Return c.CaleaBDserver(c.GetUserCurent)
    End Function

End Class
