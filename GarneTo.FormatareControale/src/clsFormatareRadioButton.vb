' Builds machine-bound local keys and reads, checks and stores activation keys. A local key is
' assembled from a hardware ID (physical disk serial, volume serial, processor ID or adapter MAC,
' reduced to seven digits), date or time-of-day digits, version digits and a digit-sum checksum,
' interleaved in groups separated by two spaces. An activation key is read digit by digit at fixed
' positions. d_cheieActivareValida_PachetISDP_04 checks it against its checksum, the HASP ID or
' volume serial, and the time-of-day digits that generareCheieLocalaISDP left in a shared field,
' so generation must run earlier in the same process. d_preluareDateDinChActivare_pachetISDP_04
' then writes the decoded expiry dates either to the hardware key or to the INI user record
' through clsFormatareCelulaGrid.
Imports System.Management
''' <summary>
''' Shared fields keep the last generated values across all instances, so a validation done through
''' one instance sees the time-of-day digits that key generation through another instance stored;
''' the remaining fields belong to each instance.
''' </summary>
Public Class clsFormatareRadioButton

    ''' <summary>
    ''' Set only by the constructor; serialHDDfizic passes it to each fresh instance it creates for
    ''' a retry.
    ''' </summary>
    Private _codAplicatieApelanta As Integer
    Private _versChLocala As String

    Public Shared _IDHasp As String
    Private _IDcalculator As String
    Private _pozitieCalc As String
    Private _numarCalc As String
    Private _TipID As Integer
    ''' <summary>
    ''' Set by generareCheieLocalaClasica to the whole-day part of today's OLE Automation date;
    ''' getCheieLocalaClasica reads its first five digits, so it must have at least five.
    ''' </summary>
    Public Shared _dataCurentaClient As Integer
    Public Shared _sutimiCurenteClient As String
    ''' <summary>
    ''' Three time-of-day digits recorded when generareCheieLocalaISDP builds a local key;
    ''' d_cheieActivareValida_PachetISDP_04 compares the activation key's miimi digits with this
    ''' value, and while it is still Nothing the comparison treats it as empty and fails.
    ''' </summary>
    Public Shared _miimiCurenteClient As String
    Private _TipApp As Integer
    Private _versAplicatie As String


    ''' <summary>
    ''' Starts as the marker "Exceptie" and takes the first successful physical-disk reading of this
    ''' instance; getIDcalculator falls back to it when a later reading fails, so the ID stays
    ''' stable for the life of the instance.
    ''' </summary>
    Private _PizdaMati As String = "Exceptie"

    ''' <summary>
    ''' Source codes for the hardware ID, passed as tip. HDDlogic and MAC select the ID value
    ''' itself, CPU selects the code of the source that produced it, and value 3 also makes
    ''' serialHDDfizic and serialHDDlogic return their untruncated readings.
    ''' </summary>
    Private Enum _tiputiID
        HDDfizic = 0
        HDDlogic = 1
        CPU = 2
        MAC = 3
    End Enum

#Region " Apelari WIN ( fonctii si proceduri )"


    ''' <summary>
    ''' ANSI Win32 call of which only the volume serial out-parameter is used here. The serial comes
    ''' back through a signed 32-bit Integer, so callers that keep it can see negative values.
    ''' </summary>
    Public Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" ( _
        ByVal lpRootPathName As String, _
        ByVal lpVolumeNameBuffer As String, _
        ByVal nVolumeNameSize As Integer, _
        ByRef lpVolumeSerialNumber As Integer, _
        ByRef lpMaximumComponentLength As Integer, _
        ByRef lpFileSystemFlags As Integer, _
        ByVal lpFileSystemNameBuffer As String, _
        ByVal nFileSystemNameSize As Integer) _
        As Integer

    ''' <summary>
    ''' Native helpers returning a disk serial or an error text; apelareDLLserialHDD and
    ''' ApelareWinDLL9x_NT call them inside Try blocks, so a missing DLL or a failing call only
    ''' moves on to the next source.
    ''' </summary>
    Public Declare Function getSNHDD Lib "diskid32.dll" () As String

    Public Declare Function smartHddNT Lib "WindllN.dll" () As String

    Public Declare Function smartHdd9x Lib "Windll9.dll" () As String

#End Region

#Region " Preluare date ID ( IDcalculatoare )"

    ''' <summary>
    ''' Stores the caller's code, which is only handed on to the retry instances of serialHDDfizic.
    ''' </summary>
    Sub New(ByVal codAplicatieApelanta As Integer)
        _codAplicatieApelanta = codAplicatieApelanta
    End Sub

    ''' <summary>
    ''' Reads all four hardware sources on every call (disk DLLs with retries, volume serial, WMI
    ''' processor and adapter queries) and uses the first that did not return "Exceptie", in the
    ''' order physical disk, logical volume, CPU, MAC. For tip HDDlogic or MAC it returns that
    ''' source's digits; for tip CPU it returns the source's enum value as text, e.g. "1" when only
    ''' the volume serial worked; any other tip, or no working source, gives lowercase "exceptie".
    ''' </summary>
    Public Function getIDcalculator(ByVal tip As Integer) As String

        Dim HDDfizic As String = Me.serialHDDfizic(tip)
        Dim HDDlogic As String = Me.serialHDDlogic(tip)
        Dim CPU As String = Me.serialCPU(tip)
        Dim MAC As String = Me.serialMAC(tip)


        ' The first two Ifs share the cached reading: a success is stored once in _PizdaMati, and
        ' a later failure is replaced by that stored value, so repeated calls on one instance keep
        ' the same disk ID.
        If HDDfizic <> "Exceptie" And _PizdaMati = "Exceptie" Then
            _PizdaMati = HDDfizic
        End If
        If HDDfizic = "Exceptie" And _PizdaMati <> "Exceptie" Then
            HDDfizic = _PizdaMati
        End If

        If HDDfizic <> "Exceptie" Then
            If tip = _tiputiID.HDDlogic OrElse tip = _tiputiID.MAC Then
                Return HDDfizic
            End If
            ' The enum converts to its numeric text, so the CPU request yields "0" here and "1",
            ' "2" or "3" in the blocks below.
            If tip = _tiputiID.CPU Then
                Return _tiputiID.HDDfizic
            End If
            Return "exceptie"
        End If

        If HDDlogic <> "Exceptie" Then
            If tip = _tiputiID.HDDlogic OrElse tip = _tiputiID.MAC Then
                Return HDDlogic
            End If
            If tip = _tiputiID.CPU Then
                Return _tiputiID.HDDlogic
            End If
            Return "exceptie"

        End If

        If CPU <> "Exceptie" Then
            If tip = _tiputiID.HDDlogic OrElse tip = _tiputiID.MAC Then
                Return CPU
            End If
            If tip = _tiputiID.CPU Then
                Return _tiputiID.CPU
            End If
            Return "exceptie"

        End If

        If MAC <> "Exceptie" Then
            If tip = _tiputiID.HDDlogic OrElse tip = _tiputiID.MAC Then
                Return MAC
            End If
            If tip = _tiputiID.CPU Then
                Return _tiputiID.MAC
            End If

        End If

        Return "exceptie"


    End Function

    ''' <summary>
    ''' Turns a dotted version into three digits: dots are removed, one or two remaining digits are
    ''' left-padded with zeros, and longer results keep their first three. "2.1" gives "021" and
    ''' "4.5.12" gives "451"; an empty version stays empty, and the key builders then fail on their
    ''' Substring calls.
    ''' </summary>
    Private ReadOnly Property getVersiuneApp(ByVal versiune As String) As String
        Get
            Dim versiuneFinala As String = ""
            versiuneFinala = versiune.Replace(".", "")
            If versiuneFinala.Length = 1 Then
                versiuneFinala = "00" & versiuneFinala
            ElseIf versiuneFinala.Length = 2 Then
                versiuneFinala = "0" & versiuneFinala
            ElseIf versiuneFinala.Length > 3 Then
                versiuneFinala = versiuneFinala.Substring(0, 3)
            End If
            Return versiuneFinala
        End Get
    End Property

    ''' <summary>
    ''' Treats data as an OLE Automation date, whose fraction is the time of day. Values below
    ''' 33129, or whose day count has more than five digits, show a message and yield "0". Otherwise
    ''' the fraction is scaled by ten million, truncated, and its last two digits kept: a fraction
    ''' of 0.123456789 scales to 1234567 and gives "67".
    ''' </summary>
    Private ReadOnly Property getSutimiCurente(ByVal data As Double) As String
        Get
            Dim ss As String = ""
            If data < 33129 OrElse Fix(data).ToString.Length > 5 Then
                MessageBox.Show("Data sistemului este eronata !!!")
                Return 0
            End If
            ss = Fix(1E+07 * (data - Fix(data)))
            ss = ss.Substring(ss.Length - 2)
            Return ss
        End Get
    End Property

    ''' <summary>
    ''' Same check and scaling as getSutimiCurente, but keeps three digits: a fraction of
    ''' 0.123456789 gives 1234567 and so "567".
    ''' </summary>
    Private ReadOnly Property getMiimiCurente(ByVal data As Double) As String
        Get
            Dim ss As String = ""
            If data < 33129 OrElse Fix(data).ToString.Length > 5 Then
                MessageBox.Show("Data sistemului este eronata !!!")
                Return 0
            End If
            ss = Fix(1E+07 * (data - Fix(data)))
            ss = ss.Substring(ss.Length - 3)
            Return ss
        End Get
    End Property

#End Region

#Region " Generare Chei Activare LOCAL ( CHEIE LOCALA / CHEIE DEMO ) "

    ''' <summary>
    ''' Expects digit-only strings of at least these lengths: versChLocala 2, IDcalculator 7, TipID
    ''' 1, dataCurentaClient 5, sutimi 2, TipApp 1, versAplicatie 3. A shorter string makes
    ''' Substring throw, and a non-digit makes CInt throw.
    ''' </summary>
    Private Function getCheieLocalaClasica(ByRef AppDisp As clsFormatareTree, ByVal versChLocala As String, ByVal IDcalculator As String, ByVal TipID As String, ByVal dataCurentaClient As String, ByVal sutimiCurenteClient As String, ByVal TipApp As String, ByVal versAplicatie As String) As String

        Dim cheie As String = ""
        Dim versChLocala1 As String = versChLocala
        Dim IDcalculator1 As String = IDcalculator
        Dim TipID1 As String = TipID
        Dim dataCurentaClient1 As String = dataCurentaClient
        Dim sutimiCurentaClient1 As String = sutimiCurenteClient
        Dim TipApp1 As String = TipApp
        Dim versAplicatie1 As String = versAplicatie

        ' Three digits from clsFormatareTree that are summed into the checksum and also scattered
        ' into the key.
        Dim compNrCalc As String = Format(AppDisp.ReturnareStringPentruActivare(), "000")

        Dim suma As Integer
        ' Digit sum of the 24 data digits that the key carries. It is at most 24 × 9 = 216, so it
        ' always fits the three-digit format below.
        suma = CInt(versChLocala1.Substring(0, 1)) + CInt(versChLocala1.Substring(1, 1)) +
               CInt(IDcalculator1.Substring(0, 1)) + CInt(IDcalculator1.Substring(1, 1)) + _
               CInt(IDcalculator1.Substring(2, 1)) + CInt(IDcalculator1.Substring(3, 1)) + _
               CInt(IDcalculator1.Substring(4, 1)) + CInt(IDcalculator1.Substring(5, 1)) + _
               CInt(IDcalculator1.Substring(6, 1)) + CInt(TipID1.Substring(0, 1)) + _
               CInt(dataCurentaClient1.Substring(0, 1)) + CInt(dataCurentaClient1.Substring(1, 1)) + _
               CInt(dataCurentaClient1.Substring(2, 1)) + CInt(dataCurentaClient1.Substring(3, 1)) + _
               CInt(dataCurentaClient1.Substring(4, 1)) + CInt(sutimiCurentaClient1.Substring(0, 1)) + _
               CInt(sutimiCurentaClient1.Substring(1, 1)) + CInt(TipApp1.Substring(0, 1)) + _
                CInt(versAplicatie1.Substring(0, 1)) + CInt(versAplicatie1.Substring(1, 1)) + _
                CInt(versAplicatie1.Substring(2, 1)) + CInt(compNrCalc.Substring(0, 1)) + _
                 CInt(compNrCalc.Substring(1, 1)) + CInt(compNrCalc.Substring(2, 1))
        ' Split checksum: a sum of 87 becomes "087", whose "08" opens the key and whose "7" closes
        ' it.
        Dim suma1 As String = Format(suma, "000")

        cheie = suma1.Substring(0, 2)

        ' The rest is interleaved in pairs, each version or ID digit beside a digit of compNrCalc,
        ' the version, TipApp, sutimi or the date, in groups of six separated by two spaces. Every
        ' summed digit is placed exactly once, giving 35 characters: 27 digits plus four double
        ' spaces.
        cheie += versChLocala1.Substring(0, 1) & compNrCalc.Substring(2, 1)
        cheie += versChLocala1.Substring(1, 1) & compNrCalc.Substring(1, 1)
        cheie += "  "
        cheie += IDcalculator1.Substring(0, 1) & compNrCalc.Substring(0, 1)
        cheie += IDcalculator1.Substring(1, 1) & versAplicatie1.Substring(2, 1)
        cheie += IDcalculator1.Substring(2, 1) & versAplicatie1.Substring(1, 1)
        cheie += "  "
        cheie += IDcalculator1.Substring(3, 1) & versAplicatie1.Substring(0, 1)
        cheie += IDcalculator1.Substring(4, 1) & TipApp1.Substring(0, 1)
        cheie += IDcalculator1.Substring(5, 1) & sutimiCurentaClient1.Substring(1, 1)
        cheie += "  "
        cheie += IDcalculator1.Substring(6, 1) & sutimiCurentaClient1.Substring(0, 1)
        cheie += TipID1.Substring(0, 1) & dataCurentaClient1.Substring(4, 1)
        cheie += dataCurentaClient1.Substring(0, 1) & dataCurentaClient1.Substring(3, 1)
        cheie += "  "
        cheie += dataCurentaClient1.Substring(1, 1) & dataCurentaClient1.Substring(2, 1)
        cheie += suma1.Substring(2, 1)


        Return cheie

    End Function

    ''' <summary>
    ''' Gathers the inputs for the classic key into the fields, then builds it; getIDcalculator runs
    ''' twice, reading every hardware source each time.
    ''' </summary>
    Public Function generareCheieLocalaClasica(ByRef AppDisp As clsFormatareTree, ByVal tipCheie As frmFormatareCheckBox.TipCheieActivare) As String

        _versChLocala = AppDisp._versChLocala
        ' With tip HDDlogic, getIDcalculator returns the seven ID digits of the first working
        ' source.
        _IDcalculator = getIDcalculator(_tiputiID.HDDlogic)
        ' With tip CPU, getIDcalculator returns which source was used ("0" to "3"), and that fills
        ' the key's single TipID digit.
        _TipID = getIDcalculator(_tiputiID.CPU)
        ' Only the whole-day part of today's OLE date is kept; the time-of-day digits come
        ' separately from getSutimiCurente.
        _dataCurentaClient = Fix(Today.ToOADate())
        _sutimiCurenteClient = getSutimiCurente(Now.ToOADate())
        ' The enum is stored as its Integer value and reaches the key as text, of which the first
        ' digit is used.
        _TipApp = tipCheie
        _versAplicatie = getVersiuneApp(clsFormatareControl.Varianta)
        Return getCheieLocalaClasica(AppDisp, _versChLocala, _IDcalculator, _TipID, _dataCurentaClient, _sutimiCurenteClient, _TipApp, _versAplicatie)
    End Function

#End Region

#Region " Generare Chei Activare LOCAL ( CHEIE LOCALA / CHEIE DEMO ) sau TERMEN LIMITAT"

    ''' <summary>
    '''       Stuctura chei de activare pentru licente complet sau demo.
    ''' </summary>
    Private Function getCheieLocalaISDP(ByRef AppDisp As clsFormatareTree, ByVal versChLocala As String, ByVal IDHasp As String, ByVal IDcalculator As String, ByVal miimiCurente As String, ByVal tipCheie As String, ByVal versAplicatie As String) As String

        ' Inputs must be digits: IDHasp at least six characters, an ID of at least eight, three
        ' miimi digits, versChLocala of at least two, a three-digit version, and a tipCheie whose
        ' first digit is placed.
        Dim cheie As String = ""

        Dim versChLocala1 As String = versChLocala
        ' Skips the first five characters; with the ten-digit HASP ID that generareCheieLocalaISDP
        ' formats, this leaves its last five digits.
        Dim IDHasp1 As String = IDHasp.Substring(5)
        Dim IDCalculator1 As String = ""
        ' Longer IDs keep their last eight characters; shorter ones are used whole and must still
        ' have eight characters for the reads below.
        If IDcalculator.Length > 8 Then
            IDCalculator1 = IDcalculator.Substring(IDcalculator.Length - 8)
        Else
            IDCalculator1 = IDcalculator
        End If

        Dim tipCheie1 As String = tipCheie
        Dim miimiCurente1 As String = miimiCurente 'Miimi stabilite in clientul curent
        Dim versAplicatie1 As String = versAplicatie

        Dim complementCheie As Integer = 0
        ' Digit sum over every character of each input, including characters the layout below does
        ' not place, such as any digit of versChLocala beyond the second; formatted to three
        ' digits, so 94 becomes "094".
        complementCheie = sum(versChLocala1) + sum(IDHasp1) + sum(IDCalculator1) + sum(tipCheie1) + sum(miimiCurente1) + sum(versAplicatie1)
        Dim complementCheie1 As String = Format(complementCheie, "000")

        ' Groups of five digits separated by two spaces, 33 characters in all. The checksum digits
        ' sit at positions 0 and 3 and at the end, and the five HASP digits, eight ID digits,
        ' three miimi digits, three version digits, two local-version digits and one tipCheie
        ' digit are spread between them.
        cheie += complementCheie1.Substring(0, 1) & IDHasp1.Substring(0, 1) & versChLocala1.Substring(0, 1)
        cheie += complementCheie1.Substring(1, 1) & versChLocala1.Substring(1, 1)
        cheie += "  "
        cheie += miimiCurente1.Substring(0, 1) & IDCalculator1.Substring(0, 1) & IDHasp1.Substring(1, 1)
        cheie += miimiCurente1.Substring(1, 1) & IDCalculator1.Substring(1, 1)
        cheie += "  "
        cheie += IDHasp1.Substring(2, 1) & IDCalculator1.Substring(2, 1) & versAplicatie1.Substring(0, 1)
        cheie += IDHasp1.Substring(3, 1) & IDCalculator1.Substring(3, 1)
        cheie += "  "
        cheie += versAplicatie1.Substring(1, 1) & IDCalculator1.Substring(4, 1) & miimiCurente1.Substring(2, 1)
        cheie += IDCalculator1.Substring(5, 1) & IDHasp1.Substring(4, 1)
        cheie += "  "
        cheie += IDCalculator1.Substring(6, 1) & versAplicatie1.Substring(2, 1) & IDCalculator1.Substring(7, 1)
        cheie += tipCheie1.Substring(0, 1) & complementCheie1.Substring(2, 1)

        Return cheie

    End Function

    ''' <summary>
    ''' Collects the ISDP key inputs into the fields, leaving _IDHasp and _miimiCurenteClient in
    ''' shared fields for later validation, then builds the key.
    ''' </summary>
    Public Function generareCheieLocalaISDP(ByRef AppDisp As clsFormatareTree, ByVal tipCheie As frmFormatareCheckBox.TipCheieActivare) As String

        Dim objGrid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()

        _versChLocala = AppDisp._versChLocala
        ' The HASP ID read as Int64 is padded to at least ten digits, so Substring(5) in
        ' getCheieLocalaISDP always finds five or more characters.
        _IDHasp = Format(objGrid.getID_HASP(System.Type.GetType("System.Int64")), "0000000000")
        ' The same volume serial, padded to eight digits, that validareSerieLogica_pachetISDP_04
        ' later compares against.
        _IDcalculator = Format(getSerialFirstPartition(), "00000000")
        ' Stored in the shared field that d_cheieActivareValida_PachetISDP_04 compares with the
        ' activation key's miimi digits.
        _miimiCurenteClient = getMiimiCurente(Now.ToOADate())
        _versAplicatie = getVersiuneApp(clsFormatareControl.Varianta)
        Return getCheieLocalaISDP(AppDisp, _versChLocala, _IDHasp, _IDcalculator, _miimiCurenteClient, tipCheie, _versAplicatie)

    End Function
#End Region

#Region " Identificare date din Chei Locale "

#Region " Pachet ISDP 04 ( Cheile Locale / Cheile Demo )"

    ''' <summary>
    ''' Together these getters read each of positions 0 to 26 exactly once, so a complete activation
    ''' key has 27 digits and no spaces; a shorter key makes their Substring calls throw, which the
    ''' validators catch.
    ''' </summary>
    Public ReadOnly Property get_d_getVersiune_pachetISDP(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 4 - CHARS 2,4;
            Return cheieActivare.Substring(2, 1) + cheieActivare.Substring(4, 1)
        End Get
    End Property

    ''' <summary>
    ''' Returns the seven ID digits only when the hardware key is present, otherwise "0000000";
    ''' get_d_getSerieLogica_pachetISDP_04 mirrors it, so exactly one of the two yields the real
    ''' digits and the other adds nothing to a digit sum.
    ''' </summary>
    Public ReadOnly Property get_d_getIDHasp_pachetISDP_04(ByVal cheieActivare As String, ByVal versiune As String, ByVal statutCheie As clsFormatareCelulaGrid.StatutCheieHARD) As String
        Get
            Dim StatutCheie__1 As clsFormatareCelulaGrid.StatutCheieHARD = statutCheie
            If StatutCheie__1 = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                'CHEIE ACTIVARE - 7 - CHARS 1,7,10,13,16,19,22
                Return cheieActivare.Substring(1, 1) + cheieActivare.Substring(7, 1) + cheieActivare.Substring(10, 1) + cheieActivare.Substring(13, 1) + cheieActivare.Substring(16, 1) + cheieActivare.Substring(19, 1) + cheieActivare.Substring(22, 1)
            Else
                Return "0000000"
            End If
        End Get

    End Property

    Public ReadOnly Property get_d_getSerieLogica_pachetISDP_04(ByVal cheieActivare As String, ByVal versiune As String, ByVal statutCheie As clsFormatareCelulaGrid.StatutCheieHARD) As String
        Get
            Dim StatutCheie__2 As clsFormatareCelulaGrid.StatutCheieHARD = statutCheie
            If StatutCheie__2 = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                Return "0000000"
            Else
                'CHEIE ACTIVARE - 7 - CHARS - 1,7,10,13,16,19,22
                Return cheieActivare.Substring(1, 1) + cheieActivare.Substring(7, 1) + cheieActivare.Substring(10, 1) + cheieActivare.Substring(13, 1) + cheieActivare.Substring(16, 1) + cheieActivare.Substring(19, 1) + cheieActivare.Substring(22, 1)
            End If
        End Get
    End Property

    Public ReadOnly Property get_d_getNumarCalc_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 1 - CHAR - 9
            Return cheieActivare.Substring(9, 1)
        End Get
    End Property

    Public ReadOnly Property get_d_getMiimi_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 3 - CHARS - 14,15,21
            Return cheieActivare.Substring(14, 1) + cheieActivare.Substring(15, 1) + cheieActivare.Substring(21, 1)
        End Get
    End Property

    Public ReadOnly Property get_d_getActivareAntemasuratoare_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE 1 CHAR 23
            Return cheieActivare.Substring(23, 1)
        End Get
    End Property


    ''' <summary>
    ''' Declared without As, so it returns Object; sum still receives the one-character string.
    ''' </summary>
    Public ReadOnly Property get_d_getActivareEstimator_pachetISDP_04(ByVal cheieActivare As String)
        Get
            'CHEIE ACTIVARE - 1 - CHAR - 20
            Return cheieActivare.Substring(20, 1)
        End Get
    End Property

    Public ReadOnly Property get_d_getActivareDecontare_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 1 - CHAR - 18
            Return cheieActivare.Substring(18, 1)
        End Get
    End Property


    Public ReadOnly Property get_d_getActivareOfertare_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 1 - CHAR - 17
            Return cheieActivare.Substring(17, 1)
        End Get
    End Property


    Public ReadOnly Property get_d_getActivareProjectManager_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 1 - CHAR - 12
            Return cheieActivare.Substring(12, 1)

        End Get
    End Property

    Public ReadOnly Property get_d_getActivareComparativ_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 1 - CHAR - 6
            Return cheieActivare.Substring(6, 1)
        End Get
    End Property

    Public ReadOnly Property get_d_getActivareMentenanta_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 1 - CHAR - 25
            Return cheieActivare.Substring(25, 1)
        End Get
    End Property

    ''' <summary>
    ''' Mode digit: 7 selects month-based durations and 3 day-based ones in salveazaPeHASP.
    ''' </summary>
    Public ReadOnly Property get_d_getZileLuniActivare_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 1 - CHAR - 24
            Return cheieActivare.Substring(24, 1)

        End Get
    End Property

    ''' <summary>
    ''' Three digits read as one decimal number, which getTipActivare rewrites in base 3 to tell
    ''' which applications are enabled.
    ''' </summary>
    Public ReadOnly Property get_d_getActivareAplicatii_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 3 - CHARS - 5,8,11
            Return cheieActivare.Substring(5, 1) + cheieActivare.Substring(8, 1) + cheieActivare.Substring(11, 1)
        End Get
    End Property

    ''' <summary>
    ''' Three digits read as one number; validareCRC_pachetISDP_04 compares it with the digit sum of
    ''' every other position.
    ''' </summary>
    Public ReadOnly Property get_d_getCRC_pachetISDP_04(ByVal cheieActivare As String) As String
        Get
            'CHEIE ACTIVARE - 3 - CHARS - 0,3,26
            Return cheieActivare.Substring(0, 1) + cheieActivare.Substring(3, 1) + cheieActivare.Substring(26, 1)
        End Get
    End Property

#End Region

#End Region

#Region " Validare date din cheile locale ISDP"

#Region " Pachet ISDP 04 ( Cheile Locale / Cheile Demo ) "

    ''' <summary>
    ''' Passes when the key's seven ID digits form the end of the HASP ID: the first position where
    ''' they occur must equal the HASP ID length minus seven. For HASP ID 123456789 and key digits
    ''' 3456789, IndexOf gives 2 and 9 − 7 = 2. Any exception, such as one caused by a short key,
    ''' gives False.
    ''' </summary>
    Public Function validareIDHasp_pachetISDP_04(ByVal cheieActivare As String) As Boolean
        Dim objGrid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        Try
            Dim index As Integer = objGrid.getID_HASP(System.Type.GetType("System.Int64")).ToString.IndexOf(get_d_getIDHasp_pachetISDP_04(cheieActivare, get_d_getVersiune_pachetISDP(cheieActivare), objGrid.getStatutCheieHASP(False)))
            Dim lungime As Integer = objGrid.getID_HASP(System.Type.GetType("System.Int64")).ToString.Length - get_d_getIDHasp_pachetISDP_04(cheieActivare, get_d_getVersiune_pachetISDP(cheieActivare), objGrid.getStatutCheieHASP(False)).ToString.Length
            If index = lungime Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same suffix rule against the volume serial padded to eight digits: for 12345678 and key
    ''' digits 2345678, IndexOf gives 1 and 8 − 7 = 1.
    ''' </summary>
    Public Function validareSerieLogica_pachetISDP_04(ByVal cheieActivare As String) As Boolean
        Dim objGrid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        Dim IDNovaClient As String = Format(getSerialFirstPartition(), "00000000")
        Try
            Dim index As Integer = IDNovaClient.ToString.IndexOf(get_d_getSerieLogica_pachetISDP_04(cheieActivare, get_d_getVersiune_pachetISDP(cheieActivare), objGrid.getStatutCheieHASP(False)))
            Dim lungime As Integer = IDNovaClient.Length - get_d_getSerieLogica_pachetISDP_04(cheieActivare, get_d_getVersiune_pachetISDP(cheieActivare), objGrid.getStatutCheieHASP(False)).ToString.Length
            If index = lungime Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recomputes the checksum by summing the digits of every field except the CRC. The ID digits
    ''' come from whichever getter matches the hardware-key status, while the other getter returns
    ''' zeros. If those 24 digits sum to 105, positions 0, 3 and 26 must read 1, 0 and 5. A
    ''' non-numeric character or a short key throws and gives False.
    ''' </summary>
    Public Function validareCRC_pachetISDP_04(ByVal cheieActivare As String) As Boolean
        Try
            Dim sumaChe As Integer = 0
            Dim objGrid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()

            sumaChe = sum(get_d_getVersiune_pachetISDP(cheieActivare)) + _
                        sum(get_d_getNumarCalc_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getMiimi_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getActivareAntemasuratoare_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getActivareEstimator_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getActivareDecontare_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getActivareOfertare_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getActivareProjectManager_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getActivareComparativ_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getActivareMentenanta_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) + _
                        sum(get_d_getActivareAplicatii_pachetISDP_04(cheieActivare))

            If objGrid.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
                sumaChe = sumaChe + sum(get_d_getIDHasp_pachetISDP_04(cheieActivare, get_d_getVersiune_pachetISDP(cheieActivare), objGrid.getStatutCheieHASP(False)))
            Else
                sumaChe = sumaChe + sum(get_d_getSerieLogica_pachetISDP_04(cheieActivare, get_d_getVersiune_pachetISDP(cheieActivare), objGrid.getStatutCheieHASP(False)))
            End If

            If sumaChe <> CInt(get_d_getCRC_pachetISDP_04(cheieActivare)) Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Exact text comparison; a Nothing miimiClient compares as empty, so it never matches three
    ''' digits.
    ''' </summary>
    Public Function validareMiimiClient_pachetISDP_04(ByVal cheieActivare As String, ByVal miimiClient As String) As Boolean
        If get_d_getMiimi_pachetISDP_04(cheieActivare) <> miimiClient Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, keeping its message: missing key,
    ''' non-numeric key, checksum, then the HASP ID suffix when the hardware key is present or the
    ''' volume-serial suffix when it is not, then miimi digits, and last, equality with the local
    ''' key. tip "boolean" returns the verdict, "string" the message (empty when valid), and any
    ''' other text returns False.
    ''' </summary>
    Public ReadOnly Property d_cheieActivareValida_PachetISDP_04(ByVal cheieLocala As String, ByVal cheieActivare As String, ByVal tip As String)
        Get
            Dim valid As Boolean = False
            Dim mesaj As String = ""
            Dim objGrid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance


            If String.IsNullOrEmpty(cheieActivare) OrElse (cheieActivare.Length = 0) Then
                valid = False
                mesaj = "Cheia de activare lipseste"
            ElseIf Not IsNumeric(cheieActivare) Then
                valid = False
                mesaj = "Cheia de activare tb sa contina numai cifre"
            ElseIf Me.validareCRC_pachetISDP_04(cheieActivare) = False Then
                valid = False
                mesaj = "Cheia de activare invalida"
            ElseIf objGrid.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent AndAlso validareIDHasp_pachetISDP_04(cheieActivare) = False Then
                valid = False
                mesaj = "Licenta USB nu este compatibila cu cheia locala"
            ElseIf objGrid.getStatutCheieHASP(False) <> clsFormatareCelulaGrid.StatutCheieHARD.Prezent AndAlso validareSerieLogica_pachetISDP_04(cheieActivare) = False Then
                valid = False
                mesaj = "Cheia de activare nu este compatibila cu cheia locala - cod eroare 1"
            ElseIf validareMiimiClient_pachetISDP_04(cheieActivare, _miimiCurenteClient) = False Then
                'Validare Miimi de calculator
                valid = False
                mesaj = "Cheia de activare nu este compatibila cu cheia locala - cod eroare 2"
            ElseIf cheieActivare = cheieLocala.Replace(" ", "") Then
                valid = False
                mesaj = "Cheia de activare nu este compatibila cu cheia locala - cod eroare 3"
            Else
                valid = True
            End If

            Select Case tip
                Case "boolean"

                    Return valid

                Case "string"

                    Return mesaj

                Case Else

                    Return False

            End Select
        End Get
    End Property

#End Region


#End Region

#Region " Salvare activare INI si HASP "

    ''' <summary>
    ''' Chooses the store by hardware-key status: present writes through salveazaPeHASP, absent
    ''' writes the INI user record through salvareInINI. It returns False only when the chosen store
    ''' reports failure. pozCalc is passed on by value, so it comes back unchanged.
    ''' </summary>
    Public Function d_preluareDateDinChActivare_pachetISDP_04(ByRef AppDisp As clsFormatareTree, ByVal cheieActivare As String, ByVal tipCheieActivare As frmFormatareCheckBox.TipCheieActivare, ByRef pozCalc As Integer) As Boolean
        Dim objGrid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
        If objGrid.getStatutCheieHASP(False) = clsFormatareCelulaGrid.StatutCheieHARD.Prezent Then
            If Not Me.salveazaPeHASP(AppDisp, cheieActivare, tipCheieActivare, pozCalc) Then
                Return False
            End If
        Else
            If Not Me.salvareInINI(AppDisp, cheieActivare, tipCheieActivare) Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Decodes per-application expiry dates from the activation key and writes them to the hardware
    ''' key according to tipCheieActivare. Each date is an OLE day number converted to Integer,
    ''' which rounds away the time of day, and 0 means not enabled or no duration. Any failing
    ''' setter returns False at once, leaving earlier writes in place.
    ''' </summary>
    Private Function salveazaPeHASP(ByRef AppDisp As clsFormatareTree, ByVal cheieActivare As String, ByVal tipCheieActivare As frmFormatareCheckBox.TipCheieActivare, ByVal pozCalc As Integer) As Boolean

        Dim dataExpirareAntimasuratoare As Integer = 0
        Dim dataExpirareEstimator As Integer = 0
        Dim dataExpirareDecontare As Integer = 0
        Dim dataExpirareOfertare As Integer = 0
        Dim dataExpirareProjectManager As Integer = 0
        Dim dataExpirareComparativ As Integer = 0
        Dim dataExpirareMentenanta As Integer = 0
        Dim idmentenata As Integer = 0

        Dim numarCalculatoare As Integer = 0

        Dim objGrid As clsFormatareCelulaGrid


        Dim sutimeExpirareAM_EST As Long
        Dim sutimeExpirareDEC_OFE As Long
        Dim sutimeExpirarePM_COMP As Long
        Dim sutimeExpirareMENT_App8 As Long

        Dim nrCalcNou As Integer = 0
        Dim versiuneNoua As String = ""
        Dim dezactivareSerieAliasCalc As Boolean = False
        objGrid = clsFormatareCelulaGrid.GetInstance()

        ' Application 1 block, repeated for codes 2 to 6 with their own getters. When
        ' getTipActivare marks the application enabled, the duration digit d sets the date. With
        ' mode 7, d up to 7 adds d months, 8 adds 9 months and 9 adds 12. With mode 3, the date is
        ' now plus d × 5 days, or 100 years once d × 5 reaches 45 (d = 9). Other modes leave 0;
        ' mode 3 with d = 4 gives now plus 20 days.
        If getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 1) Then
            If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 7 Then
                If CInt(get_d_getActivareAntemasuratoare_pachetISDP_04(cheieActivare)) <= 7 Then
                    dataExpirareAntimasuratoare = Now.AddMonths(get_d_getActivareAntemasuratoare_pachetISDP_04(cheieActivare)).ToOADate
                Else
                    If CInt(get_d_getActivareAntemasuratoare_pachetISDP_04(cheieActivare)) = 8 Then
                        dataExpirareAntimasuratoare = Now.AddMonths(9).ToOADate
                    Else
                        If CInt(get_d_getActivareAntemasuratoare_pachetISDP_04(cheieActivare)) = 9 Then
                            dataExpirareAntimasuratoare = Now.AddMonths(12).ToOADate
                        End If
                    End If
                End If

            Else
                If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 3 Then
                    dataExpirareAntimasuratoare = IIf(CInt(get_d_getActivareAntemasuratoare_pachetISDP_04(cheieActivare)) * 5 >= 45,
                                                        Now.AddYears(100).ToOADate, Now.AddDays(CInt(get_d_getActivareAntemasuratoare_pachetISDP_04(cheieActivare)) * 5).ToOADate)
                End If
            End If
        Else
            dataExpirareAntimasuratoare = 0
        End If

        If getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 2) Then
            If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 7 Then
                If CInt(get_d_getActivareEstimator_pachetISDP_04(cheieActivare)) <= 7 Then
                    dataExpirareEstimator = Now.AddMonths(get_d_getActivareEstimator_pachetISDP_04(cheieActivare)).ToOADate
                Else
                    If CInt(get_d_getActivareEstimator_pachetISDP_04(cheieActivare)) = 8 Then
                        dataExpirareEstimator = Now.AddMonths(9).ToOADate
                    Else
                        If CInt(get_d_getActivareEstimator_pachetISDP_04(cheieActivare)) = 9 Then
                            dataExpirareEstimator = Now.AddMonths(12).ToOADate
                        End If
                    End If
                End If

            Else
                If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 3 Then
                    dataExpirareEstimator = IIf(CInt(get_d_getActivareEstimator_pachetISDP_04(cheieActivare)) * 5 >= 45,
                                                       Now.AddYears(100).ToOADate, Now.AddDays(CInt(get_d_getActivareEstimator_pachetISDP_04(cheieActivare)) * 5).ToOADate)
                End If
            End If
        Else
            dataExpirareEstimator = 0
        End If

        If getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 3) Then
            If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 7 Then
                If CInt(get_d_getActivareDecontare_pachetISDP_04(cheieActivare)) <= 7 Then
                    dataExpirareDecontare = Now.AddMonths(get_d_getActivareDecontare_pachetISDP_04(cheieActivare)).ToOADate
                Else
                    If CInt(get_d_getActivareDecontare_pachetISDP_04(cheieActivare)) = 8 Then
                        dataExpirareDecontare = Now.AddMonths(9).ToOADate
                    Else
                        If CInt(get_d_getActivareDecontare_pachetISDP_04(cheieActivare)) = 9 Then
                            dataExpirareDecontare = Now.AddMonths(12).ToOADate
                        End If
                    End If
                End If

            Else
                If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 3 Then
                    dataExpirareDecontare = IIf(CInt(get_d_getActivareDecontare_pachetISDP_04(cheieActivare)) * 5 >= 45,
                                                        Now.AddYears(100).ToOADate, Now.AddDays(CInt(get_d_getActivareDecontare_pachetISDP_04(cheieActivare)) * 5).ToOADate)
                End If
            End If
        Else
            dataExpirareDecontare = 0
        End If

        If getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 4) Then
            If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 7 Then
                If CInt(get_d_getActivareOfertare_pachetISDP_04(cheieActivare)) <= 7 Then
                    dataExpirareOfertare = Now.AddMonths(get_d_getActivareOfertare_pachetISDP_04(cheieActivare)).ToOADate
                Else
                    If CInt(get_d_getActivareOfertare_pachetISDP_04(cheieActivare)) = 8 Then
                        dataExpirareOfertare = Now.AddMonths(9).ToOADate
                    Else
                        If CInt(get_d_getActivareOfertare_pachetISDP_04(cheieActivare)) = 9 Then
                            dataExpirareOfertare = Now.AddMonths(12).ToOADate
                        End If
                    End If
                End If

            Else
                If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 3 Then
                    dataExpirareOfertare = IIf(CInt(get_d_getActivareOfertare_pachetISDP_04(cheieActivare)) * 5 >= 45,
                                                        Now.AddYears(100).ToOADate, Now.AddDays(CInt(get_d_getActivareOfertare_pachetISDP_04(cheieActivare)) * 5).ToOADate)
                End If

            End If
        Else
            dataExpirareOfertare = 0
        End If

        If getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 5) Then
            If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 7 Then
                If CInt(get_d_getActivareProjectManager_pachetISDP_04(cheieActivare)) <= 7 Then
                    dataExpirareProjectManager = Now.AddMonths(get_d_getActivareProjectManager_pachetISDP_04(cheieActivare)).ToOADate
                Else
                    If CInt(get_d_getActivareProjectManager_pachetISDP_04(cheieActivare)) = 8 Then
                        dataExpirareProjectManager = Now.AddMonths(9).ToOADate
                    Else
                        If CInt(get_d_getActivareProjectManager_pachetISDP_04(cheieActivare)) = 9 Then
                            dataExpirareProjectManager = Now.AddMonths(12).ToOADate
                        End If
                    End If
                End If

            Else
                If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 3 Then
                    dataExpirareProjectManager = IIf(CInt(get_d_getActivareProjectManager_pachetISDP_04(cheieActivare)) * 5 >= 45,
                                                        Now.AddYears(100).ToOADate, Now.AddDays(CInt(get_d_getActivareProjectManager_pachetISDP_04(cheieActivare)) * 5).ToOADate)
                End If
            End If
        Else
            dataExpirareProjectManager = 0
        End If

        If getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 6) Then
            If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 7 Then
                If CInt(get_d_getActivareComparativ_pachetISDP_04(cheieActivare)) <= 7 Then
                    dataExpirareComparativ = Now.AddMonths(get_d_getActivareComparativ_pachetISDP_04(cheieActivare)).ToOADate
                Else
                    If CInt(get_d_getActivareComparativ_pachetISDP_04(cheieActivare)) = 8 Then
                        dataExpirareComparativ = Now.AddMonths(9).ToOADate
                    Else
                        If CInt(get_d_getActivareComparativ_pachetISDP_04(cheieActivare)) = 9 Then
                            dataExpirareComparativ = Now.AddMonths(12).ToOADate
                        End If
                    End If
                End If

            Else
                If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 3 Then
                    dataExpirareComparativ = IIf(CInt(get_d_getActivareComparativ_pachetISDP_04(cheieActivare)) * 5 >= 45,
                                                        Now.AddYears(100).ToOADate, Now.AddDays(CInt(get_d_getActivareComparativ_pachetISDP_04(cheieActivare)) * 5).ToOADate)

                End If
            End If
        Else
            dataExpirareComparativ = 0
        End If


        ' Maintenance (code 7) is always enabled, because getTipActivare returns 2 for it. Digit 6
        ' gives 31 December of this year and 7 gives 31 December of next year; 3 and every other
        ' digit leave 0, in both modes.
        If getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 7) Then
            If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 7 Then
                Select Case CInt(get_d_getActivareMentenanta_pachetISDP_04(cheieActivare))
                    Case 3
                        dataExpirareMentenanta = 0
                    Case 6 ' Pana la sfarsitul anului curent
                        dataExpirareMentenanta = New Date(Now.Year, 12, 31).ToOADate
                    Case 7 ' Pana la sfarsitul anului urmator
                        dataExpirareMentenanta = New Date(Now.Year + 1, 12, 31).ToOADate
                    Case 4
                    Case 5
                    Case Else

                End Select
            Else
                If CInt(get_d_getZileLuniActivare_pachetISDP_04(cheieActivare)) = 3 Then
                    Select Case CInt(get_d_getActivareMentenanta_pachetISDP_04(cheieActivare))
                        Case 3
                            dataExpirareMentenanta = 0
                        Case 6 ' Pana la sfarsitul anului curent
                            dataExpirareMentenanta = New Date(Now.Year, 12, 31).ToOADate
                        Case 7 ' Pana la sfarsitul anului urmator
                            dataExpirareMentenanta = New Date(Now.Year + 1, 12, 31).ToOADate
                    End Select
                End If
            End If
        Else
            dataExpirareMentenanta = 0
        End If

        ' A single digit from 0 to 9 for the computer count; the two version digits become the
        ' licence version.
        numarCalculatoare = get_d_getNumarCalc_pachetISDP_04(cheieActivare)
        versiuneNoua = get_d_getVersiune_pachetISDP(cheieActivare)

        dezactivareSerieAliasCalc = False

        ' The expiry dates are computed for every type but written only in the two licence cases;
        ' computer deactivation only clears a slot.
        Select Case tipCheieActivare
            Case frmFormatareCheckBox.TipCheieActivare.ActivareLicente

                ' Two five-digit day numbers are concatenated and read as one number, so 45000 and
                ' 45100 give 4500045100; a 0 date contributes "00000".
                sutimeExpirareAM_EST = CULng(String.Concat(Format(dataExpirareAntimasuratoare, "00000"), Format(dataExpirareEstimator, "00000")))

                If Not objGrid.setDataExpirareAM_ESTIMA(CULng(sutimeExpirareAM_EST)) Then
                    Return False
                End If


                sutimeExpirareDEC_OFE = CULng(String.Concat(Format(dataExpirareDecontare, "00000"), Format(dataExpirareOfertare, "00000")))

                If Not objGrid.setDataExpirareDEC_OFE(CULng(sutimeExpirareDEC_OFE)) Then
                    Return False
                End If


                sutimeExpirarePM_COMP = CULng(String.Concat(Format(dataExpirareProjectManager, "00000"), Format(dataExpirareComparativ, "00000")))

                If Not objGrid.setDataExpirarePM_COMP(CULng(sutimeExpirarePM_COMP)) Then
                    Return False
                End If

                ' idmentenata stays 0 in this method, so the second half is always "00000".
                sutimeExpirareMENT_App8 = CULng(String.Concat(Format(dataExpirareMentenanta, "00000"), Format(idmentenata, "00000")))

                If Not objGrid.setDataExpirareMENT_App8(CULng(sutimeExpirareMENT_App8)) Then
                    Return False
                End If


                If Not objGrid.setVersiuneLicenta_HASP(CULng(versiuneNoua)) Then
                    Return False
                End If

                ' Re-reads the hardware-key data for the current user, or first creates user 0
                ' when there is none (-1).
                If objGrid.GetUserCurent > -1 Then
                    objGrid.extrageInformatii_CheieHARD(objGrid.GetUserCurent, New Byte() {}, True)
                Else
                    objGrid.creeazaUser(0)
                    objGrid.extrageInformatii_CheieHARD(0, New Byte() {}, True)
                End If

            ' Deactivation rewrites the first three date pairs but not maintenance, and only
            ' lowers the stored computer count: the count is written when the current one exceeds
            ' the key's digit, never raised.
            Case frmFormatareCheckBox.TipCheieActivare.DezactivareLicente

                sutimeExpirareAM_EST = CULng(String.Concat(Format(dataExpirareAntimasuratoare, "00000"), Format(dataExpirareEstimator, "00000")))

                If Not objGrid.setDataExpirareAM_ESTIMA(CULng(sutimeExpirareAM_EST)) Then
                    Return False
                End If


                sutimeExpirareDEC_OFE = CULng(String.Concat(Format(dataExpirareDecontare, "00000"), Format(dataExpirareOfertare, "00000")))

                If Not objGrid.setDataExpirareDEC_OFE(CULng(sutimeExpirareDEC_OFE)) Then
                    Return False
                End If


                sutimeExpirarePM_COMP = CULng(String.Concat(Format(dataExpirareProjectManager, "00000"), Format(dataExpirareComparativ, "00000")))
                If Not objGrid.setDataExpirarePM_COMP(CULng(sutimeExpirarePM_COMP)) Then
                    Return False
                End If

                If objGrid.getNumarCalculatoare_HASP(New Byte() {}, System.Type.GetType("System.Int64"), True) > numarCalculatoare Then
                    If Not objGrid.setNumarCalculatoare_HASP(CULng(numarCalculatoare)) Then
                        Return False
                    End If
                End If


                If Not objGrid.setVersiuneLicenta_HASP(CULng(versiuneNoua)) Then
                    Return False
                End If

            ' pozCalc counts from 1 while the reset takes a slot counted from 0; values outside 1
            ' to 5 change nothing and still return True.
            Case frmFormatareCheckBox.TipCheieActivare.DezactivareCalculatoare
                If pozCalc >= 1 AndAlso pozCalc <= 5 Then
                    If Not objGrid.resetSerie_Alias_Calculator_HASP(pozCalc - 1) Then
                        Return False
                    End If
                End If

        End Select

        Return True

    End Function

    ''' <summary>
    ''' Picks the current user or, when there is none (-1), creates one at index GetCountUseri and
    ''' then uses GetCountUseri − 1. Only ActivareLicente changes application flags and dates; other
    ''' types just refresh the serial, start date, variant, demo flag and user fields. It returns
    ''' True after propagareInINI.
    ''' </summary>
    Private Function salvareInINI(ByRef AppDisp As clsFormatareTree, ByVal cheieActivare As String, ByVal tipCheieActivare As frmFormatareCheckBox.TipCheieActivare) As Boolean
        Dim idUser As Integer
        Dim objGrid As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance

        If objGrid.GetUserCurent = -1 Then
            objGrid.creeazaUser(objGrid.GetCountUseri)
            idUser = objGrid.GetCountUseri - 1
        Else
            idUser = objGrid.GetUserCurent
        End If
        ' The volume serial is padded to ten digits here, while key building and validation pad it
        ' to eight.
        objGrid.SerialHDD(idUser) = Format(getSerialFirstPartition(), "0000000000")
        objGrid.DataStart(idUser) = Now.ToOADate

        Dim Existenta As Integer
        ' Unlike salveazaPeHASP, this ignores the mode digit: every enabled application 1 to 6
        ' gets now plus d × 5 days, or six months when d is 9, and maintenance is not written. d =
        ' 2 gives now plus 10 days.
        If tipCheieActivare = frmFormatareCheckBox.TipCheieActivare.ActivareLicente Then

            Existenta = 0
            Existenta = getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 1)
            If Existenta > 0 Then
                objGrid.Antemasuratoare_Activ(idUser) = 1
                objGrid.DataExpirareAntemasuratoare(idUser) = _
                    IIf(CInt(get_d_getActivareAntemasuratoare_pachetISDP_04(cheieActivare)) * 5 >= 45, Now.AddMonths(6).ToOADate, _
                        Now.AddDays(CInt(get_d_getActivareAntemasuratoare_pachetISDP_04(cheieActivare)) * 5).ToOADate)
            Else
                objGrid.Antemasuratoare_Activ(idUser) = 0
                ' Disabled applications get yesterday's date, so their expiry is already in the
                ' past.
                objGrid.DataExpirareAntemasuratoare(idUser) = Now.AddDays(-1D).ToOADate
            End If

            Existenta = 0
            Existenta = getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 2)
            If Existenta > 0 Then
                objGrid.Estimator_Activ(idUser) = 1
                objGrid.DataExpirareEstimator(idUser) = _
                    IIf(CInt(get_d_getActivareEstimator_pachetISDP_04(cheieActivare)) * 5 >= 45, Now.AddMonths(6).ToOADate, _
                        Now.AddDays(CInt(get_d_getActivareEstimator_pachetISDP_04(cheieActivare)) * 5).ToOADate)

            Else
                objGrid.Estimator_Activ(idUser) = 0
                objGrid.DataExpirareEstimator(idUser) = Now.AddDays(-1).ToOADate
            End If

            Existenta = 0
            Existenta = getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 3)
            If Existenta > 0 Then
                objGrid.Decontare_Activ(idUser) = 1
                objGrid.DataExpirareDecontare(idUser) = _
                    IIf(CInt(get_d_getActivareDecontare_pachetISDP_04(cheieActivare)) * 5 >= 45, Now.AddMonths(6).ToOADate, _
                         Now.AddDays(CInt(get_d_getActivareDecontare_pachetISDP_04(cheieActivare)) * 5).ToOADate)

            Else
                objGrid.Decontare_Activ(idUser) = 0
                objGrid.DataExpirareDecontare(idUser) = Now.AddDays(-1).ToOADate
            End If

            Existenta = 0
            Existenta = getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 4)
            If Existenta > 0 Then
                objGrid.Ofertare_Activ(idUser) = 1
                objGrid.DataExpirareOfertare(idUser) = _
                    IIf(CInt(get_d_getActivareOfertare_pachetISDP_04(cheieActivare)) * 5 >= 45, Now.AddMonths(6).ToOADate, _
                         Now.AddDays(CInt(get_d_getActivareOfertare_pachetISDP_04(cheieActivare)) * 5).ToOADate)
            Else
                objGrid.Ofertare_Activ(idUser) = 0
                objGrid.DataExpirareOfertare(idUser) = Now.AddDays(-1).ToOADate
            End If

            Existenta = 0
            Existenta = getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 5)
            If Existenta > 0 Then
                objGrid.ProjectManager_Activ(idUser) = 1
                objGrid.DataExpirareProjectManager(idUser) = _
                    IIf(CInt(get_d_getActivareProjectManager_pachetISDP_04(cheieActivare)) * 5 >= 45, Now.AddMonths(6).ToOADate, _
                         Now.AddDays(CInt(get_d_getActivareProjectManager_pachetISDP_04(cheieActivare)) * 5).ToOADate)
            Else
                objGrid.ProjectManager_Activ(idUser) = 0
                objGrid.DataExpirareProjectManager(idUser) = Now.AddDays(-1).ToOADate

            End If

            Existenta = 0
            Existenta = getTipActivare(AppDisp._NumarAplicatiiExistente, get_d_getActivareAplicatii_pachetISDP_04(cheieActivare), 6)
            If Existenta > 0 Then
                objGrid.Comparativ_Activ(idUser) = 1
                objGrid.DataExpirareComparativ(idUser) = _
                    IIf(CInt(get_d_getActivareComparativ_pachetISDP_04(cheieActivare)) * 5 >= 45, Now.AddMonths(6).ToOADate, _
                        Now.AddDays(CInt(get_d_getActivareComparativ_pachetISDP_04(cheieActivare)) * 5).ToOADate)
            Else
                objGrid.Comparativ_Activ(idUser) = 0
                objGrid.DataExpirareComparativ(idUser) = Now.AddDays(-1).ToOADate
            End If
        End If

        objGrid.VariantaApp(idUser) = clsFormatareControl.Varianta
        objGrid.DemoApp(idUser) = clsFormatareControl.Demo

        ' A blank name is replaced with a fixed placeholder, while the Windows user and current
        ' flag are refreshed on every save.
        If objGrid.NumeUser(idUser) = "" Then
            objGrid.NumeUser(idUser) = "nedefinit"
        End If
        objGrid.UserWin(idUser) = Environment.UserName
        objGrid.UserCurent(idUser) = True
        objGrid.propagareInINI(idUser)
        Return True
    End Function

#End Region

#Region " Utile Generale "

    ''' <summary>
    ''' Digit sum of a string: each character goes through CDbl and is added, so "407" gives 11 and
    ''' an empty string gives 0; a letter makes CDbl throw, and the validators catch that.
    ''' </summary>
    Public Function sum(ByVal valStr As String) As Long
        Dim s As Integer = 0
        For i As Integer = 0 To valStr.Length - 1
            s = s + CDbl(valStr.Substring(i, 1))
        Next
        Return s
    End Function

    ''' <summary>
    ''' Returns one application's enable digit (0, 1 or 2). AplicatiiActive is read as a decimal
    ''' number, rewritten in base 3 and left-padded with zeros to nrAplicatii digits, and the digit
    ''' at codAplicatie − 1 from the left is taken. "021" = 21 gives base-3 "210", padded to five as
    ''' "00210", so applications 3 and 4 get 2 and 1 while applications 1, 2 and 5 get 0. Callers
    ''' treat any non-zero digit as enabled.
    ''' </summary>
    Private Function getTipActivare(ByVal nrAplicatii As Integer, ByVal AplicatiiActive As String, ByVal codAplicatie As Integer) As Integer

        Dim aa As Integer = AplicatiiActive
        Dim b As Integer = 3
        'probleme la Calendar, se considera prezenta, ca BIREU
        If codAplicatie = 7 Then Return 2

        Dim r As Integer
        Dim aa_r As String = ""
        Dim rez As String = ""


        ' Remainders come out least significant first and are reversed below; Fix of the floating
        ' division acts as integer division.
        While aa > 0
            r = (aa Mod b)
            aa = Fix(aa / b)
            aa_r = aa_r & r
        End While

        For i As Integer = aa_r.ToString.Length - 1 To 0 Step -1
            rez = rez & aa_r.ToString.Substring(i, 1)
        Next
        Dim bb As String = ""
        For i As Integer = 1 To nrAplicatii
            bb = bb & "0"
        Next

        ' A zero input produces no digits, so "0" is used and every application reads 0 after
        ' padding.
        If rez = "" Then
            rez = "0"
        End If
        ' bb holds nrAplicatii zeros, e.g. "00000", which serves as the padding mask.
        rez = Format(CInt(rez), bb)
        Return CInt(rez.Substring(codAplicatie - 1, 1))

    End Function


#End Region

#Region " Preluare informatii sistem "

#Region "Preluare Info Sistem Pentru IDCalculator"

    ''' <summary>
    ''' Returns the volume serial of C:, or of the first other fixed drive when C: is not found, or
    ''' 0 when there is no fixed drive or kernel32 is unavailable. The serial arrives through a
    ''' signed Integer, so Math.Abs makes it non-negative before it is returned as ULong.
    ''' </summary>
    Public Function getSerialFirstPartition() As ULong

        Dim volname As String = ""
        Dim res As String = ""
        Dim VolS As Long = 0
        Dim num2 As String = ""
        Dim esteC As Boolean = False
        ' Finding C: ends the scan at once; other fixed drives are collected as space-separated
        ' root names in enumeration order, and a drive that throws while being inspected is
        ' skipped.
        For Each D As IO.DriveInfo In My.Computer.FileSystem.Drives
            Try
                Select Case D.DriveType
                    Case IO.DriveType.Fixed
                        If D.Name.ToLower = "c:\" Then
                            esteC = True
                            Exit For
                        Else
                            num2 = num2 & D.Name & " "
                            Continue For
                        End If

                End Select
            Catch ex As Exception
            End Try
        Next

        Try
            If esteC Then
                GetVolumeInformation("C:\", volname, 255, VolS, 0, 0, res, 255)
            ElseIf num2 <> "" Then
                GetVolumeInformation(num2.Split(" ")(0), volname, 255, VolS, 0, 0, res, 255)
            Else
                VolS = 0
            End If
        Catch ex As DllNotFoundException
            ' No kernel32 (Mono): as with no drive.
            VolS = 0
        End Try

        VolS = Math.Abs(VolS)
        If VolS.ToString.Length > 10 Then VolS = CULng(VolS.ToString.Substring(VolS.ToString.Length - 10))


        Return VolS

    End Function

#Region "Preluare Info Sistem HDD"
    ''' <summary>
    ''' Reads the physical disk serial. On "Exceptie" it retries through a fresh instance with pas
    ''' increased, giving up after the call with pas 51, so 52 attempts in all from pas 0. tip 3
    ''' returns the trimmed serial; any other tip returns the seven-digit form from
    ''' extrag7caracDinString.
    ''' </summary>
    Public Function serialHDDfizic(ByVal tip As Integer, Optional ByVal pas As Integer = 0) As String
        Dim Serial As String = apelareDLLserialHDD()

        If Serial = "Exceptie" Then
            If pas <= 50 Then
                pas = pas + 1
                Dim obj As New clsFormatareRadioButton(_codAplicatieApelanta)
                Return obj.serialHDDfizic(tip, pas)
            End If
            Return "Exceptie"
        End If

        Dim rez As String = Serial
        If tip = 3 Then Return rez.Trim
        Return extrag7caracDinString(rez.Trim)

    End Function


    ''' <summary>
    ''' Tries three sources in turn and returns the first usable serial. GetIdeDiskInfo needs a
    ''' non-zero result and a serial other than "0" or blank; getSNHDD faces the same serial test;
    ''' last come the SMART DLLs, which yield "Exceptie" when nothing worked. Exceptions in each
    ''' source are swallowed so the next source is tried.
    ''' </summary>
    Private Function apelareDLLserialHDD() As String
        Dim disk As New clsFormatareButton.DiskInfo
        Dim mySN As String
        Dim myscsi As Short = 0
        Try


            If (clsFormatareButton.GetIdeDiskInfo(myscsi, disk, "XXXXX-XXXXX-XXXXX-XXXXX-XXXXX") <> 0) Then
                mySN = disk.SerialNumber
                If (mySN <> "0" AndAlso mySN.Trim <> "") Then
                    Return mySN
                End If
            End If
        Catch ex As Exception
        End Try

        Try
            Dim sr As String = getSNHDD()
            If sr <> "0" AndAlso sr.Trim <> "" Then
                Return sr
            End If
        Catch ex As Exception
        End Try


        Return ApelareWinDLL9x_NT("Exceptie")
    End Function

    ''' <summary>
    ''' Picks the SMART DLL by platform, with Win32Windows meaning the 9x family. The listed strings
    ''' are failure texts and fall through to rezultatEroare, just as an exception does; any other
    ''' text is the serial, trimmed.
    ''' </summary>
    Private Function ApelareWinDLL9x_NT(ByVal rezultatEroare As String) As String
        Dim sr As String
        Dim platform As String
        If Environment.OSVersion.Platform = PlatformID.Win32Windows Then
            platform = "9x"
        Else
            platform = "nt"
        End If

        If platform = "9x" Then
            Try
                sr = smartHdd9x()
                Select Case sr
                    Case "DFP_GET_VERSION failed."
                    Case "SMART Enable Command Failed."
                    Case "Identify Command Failed on Drive."
                    Case "Drive is an ATAPI device."
                    Case "Unable to open SMARTVSD."
                    Case "Unable to open physical drive."
                    Case "sfarsit"
                    Case Else
                        Return sr.Trim
                End Select

            Catch ex As Exception

            End Try
        Else
            Try
                sr = smartHddNT()
                Select Case sr
                    Case "DFP_GET_VERSION failed."
                    Case "SMART Enable Command Failed."
                    Case "Identify Command Failed on Drive."
                    Case "Drive is an ATAPI device."
                    Case "Unable to open SMARTVSD."
                    Case "Unable to open physical drive."
                    Case "sfarsit"
                    Case Else
                        Return sr.Trim

                End Select
            Catch ex As Exception

            End Try
        End If

        Return rezultatEroare
    End Function

    ''' <summary>
    ''' Reduces a serial to seven digit characters, walking it from the end. Digits are copied, A–Z
    ''' and a–c add their two-digit character codes, d–z add their three-digit codes, each cut to
    ''' the room left, and other characters are skipped. Because the later Ifs see the updated
    ''' length, a code can be followed by its own tail. "WD-AB12" gives 2, 1 and 66 for B, then A
    ''' adds 65 and fills the last place with 5, making "2166655".
    ''' </summary>
    Private Function extrag7caracDinString(ByVal SN As String) As String
        Dim Af As String = ""
        Dim s As Char
        Dim b As Byte()
        For i As Integer = SN.Length - 1 To 0 Step -1
            If Af.Length >= 7 Then Exit For
            s = SN.Substring(i, 1)
            ' Unicode here is UTF-16 little-endian, so b(0) is the low byte of the character code;
            ' characters above 255 are classed by that byte alone.
            b = System.Text.Encoding.Unicode.GetBytes(s)
            If b(0) >= 48 And b(0) <= 57 Then
                Af = Af & SN.Substring(i, 1)
            End If
            If b(0) >= 65 And b(0) <= 90 Then
                If 7 - Af.Length >= 2 Then Af = Af & b(0).ToString
                If 7 - Af.Length = 1 Then Af = Af & b(0).ToString.Substring(1, 1)
            End If
            If b(0) >= 97 And b(0) <= 99 Then
                If 7 - Af.Length >= 2 Then Af = Af & b(0).ToString
                If 7 - Af.Length = 1 Then Af = Af & b(0).ToString.Substring(1, 1)
            End If
            If b(0) >= 100 And b(0) <= 122 Then
                If 7 - Af.Length >= 3 Then Af = Af & b(0).ToString
                If 7 - Af.Length = 2 Then Af = Af & b(0).ToString.Substring(1, 2)
                If 7 - Af.Length = 1 Then Af = Af & b(0).ToString.Substring(2, 1)
            End If
        Next
        Af = validareLungime(Af)
        Return Af
    End Function

    ''' <summary>
    ''' Forces exactly seven characters: shorter strings are right-padded with zeros, so "123"
    ''' becomes "1230000", and longer ones keep their first seven; an empty string becomes
    ''' "0000000".
    ''' </summary>
    Private Function validareLungime(ByVal sir As String) As String
        Dim dif As Integer = sir.Length - 7
        If dif < 0 Then
            dif = 0 - dif

            For i As Integer = 1 To dif
                sir = sir & "0"
            Next
            Return sir
        ElseIf dif > 0 Then
            sir = sir.Substring(0, 7)
            Return sir
        ElseIf dif = 0 Then
            Return sir
        End If
        Return sir
    End Function

    ''' <summary>
    ''' Volume serial of C: as a signed number. tip 3 returns it as text, possibly with a minus
    ''' sign; otherwise extrag7caracDinString drops the sign and takes digits from the end, so
    ''' -123456789 gives "9876543".
    ''' </summary>
    Public Function serialHDDlogic(ByVal tip As Integer) As String
        Dim rez As Long
        Dim volname As String = ""
        Dim res As String = ""
        GetVolumeInformation("C:\", volname, 255, rez, 0, 0, res, 255)
        If tip = 3 Then Return rez
        Dim Dif As String = extrag7caracDinString(rez)
        If Dif = "Exceptie" Then Return "Exceptie"
        Return Dif
    End Function

#End Region

#Region "Preluare Info Sistem CPU"

    ''' <summary>
    ''' Uses the first processor whose ProcessorId is set, reduced to seven digits, and returns
    ''' "Exceptie" when WMI lists no such processor; WMI errors are not caught here and pass to the
    ''' caller.
    ''' </summary>
    Public Function serialCPU(ByVal tip As Integer) As String
        Dim sn As String = Nothing
        Dim flg As Boolean = False
        Dim searcher As New ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")
        Dim collection As ManagementObjectCollection = searcher.Get()
        For Each cp As ManagementObject In collection
            If IsNothing(cp("ProcessorId")) = False AndAlso IsDBNull(cp("ProcessorId")) = False Then
                flg = True
                sn = extrag7caracDinString(cp("ProcessorId").ToString)
                Exit For
            End If
        Next

        If flg = False OrElse sn = "Exceptie" Then Return "Exceptie"

        Return sn

    End Function


#End Region

#Region "Preluare Info Sistem MAC"

    ''' <summary>
    ''' Takes the MAC of the first IP-enabled adapter with colons removed, reduced to seven digits;
    ''' with no such adapter the empty string becomes "0000000". 00:1A:2B:3C:4D:5E gives 69 for E,
    ''' 5, 68 for D, 4, then C's 7 in the one place left: "6956847".
    ''' </summary>
    Public Function serialMAC(ByVal tip As Integer) As String
        Dim rez As String = ""


        Dim oquery As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration WHERE IPEnabled = True")
        Dim moc As System.Management.ManagementObjectCollection = oquery.Get()
        For Each mo As System.Management.ManagementObject In moc
            rez = mo("MacAddress").ToString.Replace(":", "")
            Exit For
        Next

        rez = extrag7caracDinString(rez)
        If rez = "Exceptie" Then Return "Exceptie"
        Return rez

    End Function

#End Region

#End Region

#End Region


End Class
