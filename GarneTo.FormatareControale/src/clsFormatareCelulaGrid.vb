' Keeps one shared instance holding up to 101 per-user license records, and reads, writes and
' interprets the Main and License memory files of an Aladdin HASP key. GetInstance picks local or
' network mode from the registry once. Each *_HASP method then branches to the PRO layout (fixed
' offsets) or the NET50 layout (a License header plus 94-byte slots in Main), and small helpers
' turn byte ranges into numbers or text and back. Records also travel as '??'-delimited text:
' extrageInformatii_* parse a line into a slot and set application rights, cumulareInformatii_*
' rebuild it, and salvezINI writes each one encrypted as hex.
Imports System.Text
Imports Aladdin.HASP
Imports System.IO
Imports System.ComponentModel


''' <summary>
''' The constructor is private, so callers get the single object through GetInstance. Every caller
''' therefore shares the same key session, user slots and cached registry values.
''' </summary>
Public Class clsFormatareCelulaGrid
    ''' <summary>
    ''' Created on the first GetInstance call and never replaced afterwards, so the key mode in
    ''' force at that moment fixes the feature options of hasp for the rest of the process.
    ''' </summary>
    Private Shared m_Instance As clsFormatareCelulaGrid
    ''' <summary>
    ''' Slots 0 to 100, so 101 entries. Every indexed property dereferences arrUser(i) directly, so
    ''' slot i must have been created with creeazaUser before any of them is used. An index above
    ''' 100 throws IndexOutOfRangeException.
    ''' </summary>
    Private arrUser(100) As clsFormatareGrid
    ''' <summary>
    ''' Session object for the key. Every read and write of the Main and License files goes through
    ''' it, and it must be logged in (tryLogin or the background worker) before reads return data.
    ''' </summary>
    Public hasp As Aladdin.HASP.Hasp
    Private options As FeatureOptions
    ''' <summary>
    ''' Shared between instances. It stays nedefinit until GetInstance reads the registry, and every
    ''' *_HASP dispatcher branches on it.
    ''' </summary>
    Private Shared _tipHASP As tipuriHASP = tipuriHASP.nedefinit
    ''' <summary>
    ''' Set only when the key mode is server; with a local key it stays nedefinit.
    ''' </summary>
    Private Shared _modLucru As moduriDeLucru = moduriDeLucru.nedefinit

    ''' <summary>
    ''' 1-based NET50 slot number, where -1 means it has not yet been read from the registry.
    ''' getPozitieLicentaInReg_NET50 loads and caches it.
    ''' </summary>
    Private _pozitieLicentaInReg_NET50 As Integer = -1
    ''' <summary>
    ''' Sentinel text: while the cached value still equals nedefinit, the getter reads the name from
    ''' the registry again.
    ''' </summary>
    Private _numeLicentaInReg_NET50 As String = "nedefinit"

    ''' <summary>
    ''' Written only by bgwLoginHASP_ProgressChanged, so it holds Nedeterminat until a background
    ''' login has reported back.
    ''' </summary>
    Public _statusPornire As StatutCheieHARD = StatutCheieHARD.Nedeterminat
    ''' <summary>
    ''' Presence flag. getStatutCheieHASP updates it only when called with saveStatut True. While it
    ''' is False, a call without saveStatut returns Lipseste without touching the key.
    ''' </summary>
    Public _HASPprezent As Boolean = False
    ''' <summary>
    ''' Declared WithEvents, so the three handlers below attach as soon as tryLogin_BgWorker assigns
    ''' a new worker to the field.
    ''' </summary>
    Friend WithEvents bgwLoginHASP As BackgroundWorker
    ''' <summary>
    ''' Outcome of probing the key. getStatutCheieHASP and the background login map HaspStatus codes
    ''' onto Prezent, Lipseste, CodInvalid and AltaEroare; Nedeterminat is only the starting value
    ''' of _statusPornire.
    ''' </summary>
    Public Enum StatutCheieHARD
        Nedeterminat
        Prezent
        Lipseste
        CodInvalid
        AltaEroare
        ' the callers' names for a key found and readable
        Ok = Prezent
        PrezentaLicenta = Prezent
        CheieExistentaSiValida = Prezent
        ' stored into a module's TipActivare, where 0 is Inactiv
        Absent = Nedeterminat
    End Enum

    ''' <summary>
    ''' The digit a module has in the registration key (its X_Activ value): 1 licenses the module
    ''' up to its expiry date, 2 licenses printing only. Both are checked against the dates.
    ''' </summary>
    Public Enum eTipCheieInregistrare
        LicentaApp_LicentaTipar = 1
        LicentaTiparire = 2
    End Enum
    ' --- structura pentru dimensiunea controlului 
    Public Class PozitieElement
        Private _indexInceput As Integer
        Private _lungime As Integer
        Public Property IndexInceput() As Integer
            Get
                Return Me._indexInceput
            End Get
            Set(ByVal value As Integer)
                Me._indexInceput = value
            End Set
        End Property
        Public Property Lungime() As Integer
            Get
                Return Me._lungime
            End Get
            Set(ByVal value As Integer)
                Me._lungime = value
            End Set
        End Property
        Sub New(ByVal incep As Integer, ByVal lung As Integer)
            _indexInceput = incep
            _lungime = lung
        End Sub
    End Class
    ' ************ control index dimensiune  licenta pro si net5
    Public dataIt As dsIt
    ''' <summary>
    ''' PRO License-file layout. The PRO getters use the same offsets as literals: version at byte
    ''' 1, access type at byte 2 and the 4-byte value at 47. An offset changed here therefore does
    ''' not move what those getters read.
    ''' </summary>
    Private _versiuneLicenta_PRO As PozitieElement = New PozitieElement(1, 1)
    Private _tipAcces_PRO As PozitieElement = New PozitieElement(2, 1)
    Private _anConfirmat_PRO As PozitieElement = New PozitieElement(3, 2)
    Private _pauzaLicense_PRO As PozitieElement = New PozitieElement(5, 42)
    Private _dataHasp_PRO As PozitieElement = New PozitieElement(47, 4)
    Private _dimensiunFolositaLicense_PRO As PozitieElement = New PozitieElement(0, 51)

    ''' <summary>
    ''' PRO Main file keeps dates in 5-byte groups, each holding two 5-digit day numbers. The groups
    ''' start at bytes 0, 5, 10 and 15, and the getters and setters below use those literals.
    ''' </summary>
    Private _dataModul_PRO As PozitieElement = New PozitieElement(0, 5)
    Private _pauzaMain_PRO As PozitieElement = New PozitieElement(15, 15)
    ''' <summary>
    ''' 18 ASCII digits at bytes 30 to 47, the range read by getCodMAX_HASP_PRO and written by
    ''' setCodMAX.
    ''' </summary>
    Private _codMax_PRO As PozitieElement = New PozitieElement(30, 18)
    Private _dimensiunFolositaMain_PRO As PozitieElement = New PozitieElement(0, 48)
    ''' <summary>
    ''' Number of bytes resetareMain_HASP_PRO overwrites with spaces before suprascriereMemorieMain
    ''' writes a new image: 30 + 18 = 48.
    ''' </summary>
    Private _dimensiunTotalaMain_PRO As PozitieElement = New PozitieElement(0, 48)

  
    ' +++++++++++++++++++++++++++++   dimensiuni license main NET5 +++++++++++++++++++++++++
    Private _versiuneLicenta_NET50 As PozitieElement = New PozitieElement(0, 1)
    ''' <summary>
    ''' NET50 License-file header, 18 bytes in all. It holds the version at byte 0, the number of
    ''' license slots at 1, a 3-byte value at 2, a 10-character administrator password at 5, a
    ''' 2-byte year at 15, and at 17 the working-mode byte that versiuneCheieCompatibila checks in
    ''' remote mode.
    ''' </summary>
    Private _numarLicente_NET50 As PozitieElement = New PozitieElement(1, 1)
    Private _dataServer_NET50 As PozitieElement = New PozitieElement(2, 3)
    Private _parolaAdministrator_NET50 As PozitieElement = New PozitieElement(5, 10)
    Private _anConfirmat_NET50 As PozitieElement = New PozitieElement(15, 2)
    Private _modDeLucru_NET50 As PozitieElement = New PozitieElement(17, 1)
    ''' <summary>
    ''' getArrBytesLicense_HASP_NET50 reads exactly these 18 header bytes.
    ''' </summary>
    Private _dimensiunLicense_NET50 As PozitieElement = New PozitieElement(0, 18)
    ''' <summary>
    ''' Per-slot layout of the NET50 Main file. Each field offset is relative to the slot start
    ''' (nrCrt - 1) * 94; slot 3's computer ID, for example, occupies bytes 2 * 94 + 70 = 258 to
    ''' 262.
    ''' </summary>
    Private _nrCrt_NET50 As PozitieElement = New PozitieElement(0, 1)
    Private _numeLicenta_NET50 As PozitieElement = New PozitieElement(1, 20)
    Private _tipAcces_NET50 As PozitieElement = New PozitieElement(21, 1)
    ''' <summary>
    ''' First of a run of consecutive 3-byte module dates: module k sits at 22 + 3 * (k - 1). The
    ''' ten modules cleared by dezactivareModule_HASP fill bytes 22 to 51, up to the CodMax field at
    ''' 52.
    ''' </summary>
    Private _dataModul_NET50 As PozitieElement = New PozitieElement(22, 3)
    Private _codMax_NET50 As PozitieElement = New PozitieElement(52, 18)
    Private _IDcalc_NET50 As PozitieElement = New PozitieElement(70, 5)
    Private _numeCalc_NET50 As PozitieElement = New PozitieElement(75, 10)
    Private _dataOraLogin_NET50 As PozitieElement = New PozitieElement(85, 5)
    Private _interogarePrezenta_NET50 As PozitieElement = New PozitieElement(90, 1)
    Private _parolaLicenta_NET50 As PozitieElement = New PozitieElement(91, 3)
    ''' <summary>
    ''' Size of one slot: the field lengths above sum to 1 + 20 + 1 + 30 + 18 + 5 + 10 + 5 + 1 + 3 =
    ''' 94. It is the stride used in every slot offset.
    ''' </summary>
    Private _dimensiunLicenta_NET50 As PozitieElement = New PozitieElement(0, 94)

    ''' <summary>
    ''' Bytes of the Main file that resetareMain_HASP_NET50 overwrites with spaces, starting at
    ''' offset 0.
    ''' </summary>
    Private _dimensiunTotalaMain_NET50 As PozitieElement = New PozitieElement(0, 3584)
    ''' <summary>
    ''' Bytes at the start of the License file that resetareLicense_HASP_PRO blanks.
    ''' </summary>
    Private _dimensiunTotalaLicense_PRO As PozitieElement = New PozitieElement(0, 64)
    ''' <summary>
    ''' Bytes at the start of the License file that resetareLicense_HASP_NET50 blanks.
    ''' </summary>
    Private _dimensiunTotalaLicense_NET50 As PozitieElement = New PozitieElement(0, 448)

    ''' <summary>
    ''' Builds the key object for one access mode. No session is opened here, so reads return
    ''' nothing until a login succeeds. GetInstance resolves the mode to local or server before
    ''' calling this.
    ''' </summary>
    Private Sub New(ByVal tipHASP As tipuriHASP)
        options = FeatureOptions.Default
        Dim giFeature As HaspFeature = HaspFeature.ProgNumDefault
        ' A local key excludes network keys (NotRemote), and a server key excludes a locally
        ' attached one (NotLocal).
        If tipHASP = tipuriHASP.local Then
            giFeature.SetOptions(FeatureOptions.NotRemote, FeatureOptions.Default)
        ElseIf tipHASP = tipuriHASP.server Then
            giFeature.SetOptions(FeatureOptions.NotLocal, FeatureOptions.Default)
        End If
        hasp = New Hasp(giFeature)
        dataIt = New dsIt()
    End Sub
    ''' <summary>
    ''' Resolves the key mode from the registry while it is nedefinit. Any ModConectare value other
    ''' than "server", an empty one included, selects local. For server it then reads ModDeLucru,
    ''' where "remote" selects remote and anything else client_server.
    ''' </summary>
    Public Shared Function GetInstance() As clsFormatareCelulaGrid
        ' True before the first call, and again after setTipHASP has put the mode back to
        ' nedefinit.
        If _tipHASP.ToString = "nedefinit" Then
            ' getStringValue turns Nothing or DBNull from the registry helper into an empty
            ' string, which selects local.
            Dim valoare As String = getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModConectare"))
            If valoare <> "server" Then
                _tipHASP = tipuriHASP.local
            Else
                _tipHASP = tipuriHASP.server
                valoare = getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "ModDeLucru"))
                If valoare <> "remote" Then
                    _modLucru = moduriDeLucru.client_server
                Else
                    _modLucru = moduriDeLucru.remote
                End If
            End If
        End If
        ' Created only on the first call, with the mode just resolved. A later mode change does
        ' not rebuild hasp with other feature options.
        If m_Instance Is Nothing Then
            m_Instance = New clsFormatareCelulaGrid(_tipHASP)
        End If
        Return m_Instance

    End Function

    ''' <summary>
    ''' Wraps the same flag that getStatutCheieHASP and the background login write. Setting it here
    ''' decides whether getStatutCheieHASP without saveStatut probes the key at all.
    ''' </summary>
    Public Property getPrezentaHASP_laPornire() As Boolean
        Get
            Return _HASPprezent
        End Get
        Set(ByVal value As Boolean)
            _HASPprezent = value
        End Set
    End Property

    ''' <summary>
    ''' Creates or replaces slot i with a fresh record. This is required before any indexed
    ''' property, parse or build method is used with i.
    ''' </summary>
    Public Sub creeazaUser(ByVal i As Integer)
        arrUser(i) = New clsFormatareGrid
    End Sub

    ''' <summary>
    ''' Clears slot i. GetCountUseri then stops at this index, even if higher slots are still
    ''' filled.
    ''' </summary>
    Public Sub distrugUser(ByVal i As Integer)
        arrUser(i) = Nothing
    End Sub

    ''' <summary>
    ''' Clears all 101 slots. Afterwards GetUserCurent returns -1 and GetCountUseri returns 0.
    ''' </summary>
    Public Sub DistrugUseri()
        For i As Integer = 0 To 100
            arrUser(i) = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Releases the key object. m_Instance keeps its reference, so GetInstance goes on returning
    ''' the instance that holds this disposed object.
    ''' </summary>
    Public Sub distrugeHasp()
        hasp.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the index of the first empty slot. This equals the number of records only when the
    ''' filled slots are contiguous from 0: with slots 0, 1 and 3 filled it returns 2.
    ''' </summary>
    Public Function GetCountUseri() As Integer

        For i As Integer = 0 To 100
            If IsNothing(Me.arrUser(i)) Then
                Return i
            End If

        Next
    End Function

    ''' <summary>
    ''' Returns the lowest slot whose UserCurent flag is set, or -1 when none is; TipLicenta treats
    ''' -1 as trial. cautHddCurent and extrageInformatii_CheieHARD set the flag without clearing it
    ''' on other slots.
    ''' </summary>
    Public Function GetUserCurent() As Integer
        For i As Integer = 0 To 100
            If Not IsNothing(Me.arrUser(i)) Then
                If Me.arrUser(i).UserCurent Then
                    Return i
                End If
            End If

        Next
        Return -1
    End Function

    ''' <summary>
    ''' Parses one ISDP record of '??'-terminated fields into slot i and derives the module rights
    ''' from it. Field n is the text before the n-th '??'. Field 1 is the serial, 2 DataCurenta, 3
    ''' DataStart, 4 to 9 the expiry dates of Antemasuratoare, Estimator, Decontare, Ofertare,
    ''' ProjectManager and Comparativ, and 10 to 15 their activation digits. Paths and user names
    ''' come from the registry, not the text. Returns "valid" or "invalid".
    ''' </summary>
    Public Function extrageInformatii_PachetISDP_1_0(ByVal i As Integer, ByVal inf As String) As String
        Dim pozdelim As Integer
        Dim nr_delimitatori As Integer = 0
        Dim Index As Integer = 0
        Dim zz As String
        ' First pass only counts delimiters, so a short record is rejected before any slot field
        ' changes.
        While Index < inf.Length - 1
            pozdelim = inf.Substring(Index, inf.Length - Index).IndexOf("??")
            If pozdelim > -1 Then
                nr_delimitatori = nr_delimitatori + 1
                Index += pozdelim + 2
            End If
        End While
        ' Fewer than five delimiters means not even the dates are complete. Records with five to
        ' fourteen delimiters pass; the fields they lack keep their previous values in the slot.
        If nr_delimitatori < 5 Then Return "invalid"
        Index = 0
        nr_delimitatori = 0

        Try
            ' Second pass: each delimiter found gives the field number through the counter. The
            ' text between Index and the delimiter is that field's value.
            While (Index < inf.Length - 1)
                pozdelim = inf.Substring(Index, inf.Length - Index).IndexOf("??")
                If pozdelim > -1 Then
                    nr_delimitatori += 1
              
                    ' An empty serial rejects the whole record. It is the first field, so nothing
                    ' else in the slot has changed yet.
                    If nr_delimitatori = 1 Then
                        Me(i) = inf.Substring(Index, pozdelim)
                        If Me(i) = "" Then
                            Return "invalid"
                        End If
                    End If

                    ' Date fields are OA day numbers written as text. Text without the current
                    ' decimal separator goes through
                    ' clsFormatareGrupBox.ModificareSeparatorZecimal, and text containing it goes
                    ' to Convert.ToDecimal; either result is stored as Double. A value that does
                    ' not convert throws and ends the parse in the Catch below.
                    If nr_delimitatori = 2 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataCurenta(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataCurenta(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If
                    End If

                    If nr_delimitatori = 3 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataStart(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataStart(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If
                    End If
                    If nr_delimitatori = 4 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataExpirareAntemasuratoare(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataExpirareAntemasuratoare(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If
                    End If
                    If nr_delimitatori = 5 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataExpirareEstimator(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataExpirareEstimator(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If
                    End If
                    If nr_delimitatori = 6 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataExpirareDecontare(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataExpirareDecontare(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If
                    End If
                    If nr_delimitatori = 7 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataExpirareOfertare(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataExpirareOfertare(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If
                    End If
                    If nr_delimitatori = 8 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataExpirareProjectManager(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataExpirareProjectManager(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If
                    End If
                    If nr_delimitatori = 9 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataExpirareComparativ(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataExpirareComparativ(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If
                    End If
                    ' Activation digits are assigned from text to Integer properties, so
                    ' non-numeric text throws and makes the record invalid.
                    If nr_delimitatori = 10 Then
                        Me.Antemasuratoare_Activ(i) = inf.Substring(Index, pozdelim)
                    End If
                    If nr_delimitatori = 11 Then
                        Me.Estimator_Activ(i) = inf.Substring(Index, pozdelim)
                    End If
                    If nr_delimitatori = 12 Then
                        Me.Decontare_Activ(i) = inf.Substring(Index, pozdelim)
                    End If
                    If nr_delimitatori = 13 Then
                        Me.Ofertare_Activ(i) = inf.Substring(Index, pozdelim)
                    End If
                    If nr_delimitatori = 14 Then
                        Me.ProjectManager_Activ(i) = inf.Substring(Index, pozdelim)
                    End If
                    If nr_delimitatori = 15 Then
                        Me.Comparativ_Activ(i) = inf.Substring(Index, pozdelim)
                    End If
                    ' Moves past this field and its two-character delimiter. In "AB??45000??" the
                    ' first delimiter is at 2, so Index moves to 4, where the date begins.
                    Index += pozdelim + 2

                End If
            End While
            ' Reached only after the whole text is consumed. The six values come from the
            ' OptiuneDB registry group with the ReadDefaultSetting fallbacks, matching what
            ' cumulareInformatii_pachetISDP_1_0 writes there.
            Me.CaleaBDserver(i) = ReadSetting("CaleaBDserver")
            Me.CaleaBDserverDeconectat(i) = ReadSetting("CaleaBDserverDeconectat")
            Me.CaleaPM(i) = ReadSetting("CaleaPM")
            Me.TipModConectare(i) = ReadSetting("TipModConectare")
            Me.NumeUser(i) = ReadSetting("NumeUser")
            Me.UserWin(i) = ReadSetting("UserWin")
        Catch ex As Exception
            ' A failure at field 2 or 7 returns "invalid" silently; any other failing field is
            ' reported with its position and text. Fields parsed before the failure stay in the
            ' slot.
            Dim cazuri() As Integer = {2, 7}
            If Not cazuri.Contains(nr_delimitatori) Then
                MessageBox.Show("Datele privind activarea aplicatiilor din pachetul ISDP sunt eronate in poz:" & nr_delimitatori & vbCrLf & "Valoarea:" & inf.Substring(Index, pozdelim) & vbCrLf & "Err:" & ex.Message)
            End If
            Return "invalid"
        End Try

        ' trecere in statutele de drepturi
        clsDrepturiAplicatie.PopulareDrepturiAplicatie()
        ' Rights are rebuilt and the licence type is set to trial. Each module right needs
        ' activation digit 1 and an expiry strictly after today, so an expiry equal to today's day
        ' number denies it. Example: digit 1 with expiry 45000 grants the right only while today's
        ' OA value is below 45000.
        clsDrepturiAplicatie.tipLicenta = clsDrepturiAplicatie.tipuriLicenta.trial
        clsDrepturiAplicatie.drepturiAplicatie.Antemasuratoare = IIf(Me.Antemasuratoare_Activ(i) = 1 And Me.DataExpirareAntemasuratoare(i) > Today.ToOADate, True, False)
        ' Pairing to keep in mind: the Estimator digit and date drive the Ofertare right, and the
        ' Ofertare digit and date (next line) drive DevizGeneral.
        clsDrepturiAplicatie.drepturiAplicatie.Ofertare = IIf(Me.Estimator_Activ(i) = 1 And Me.DataExpirareEstimator(i) > Today.ToOADate, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.Decontare = IIf(Me.Decontare_Activ(i) = 1 And Me.DataExpirareDecontare(i) > Today.ToOADate, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral = IIf(Me.Ofertare_Activ(i) = 1 And Me.DataExpirareOfertare(i) > Today.ToOADate, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.ConstructPM = IIf(Me.ProjectManager_Activ(i) = 1 And Me.DataExpirareProjectManager(i) > Today.ToOADate, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.ComparativInvestitii = IIf(Me.Comparativ_Activ(i) = 1 And Me.DataExpirareComparativ(i) > Today.ToOADate, True, False)
        Return "valid"
    End Function

    ''' <summary>
    ''' Parses one CM2009 record of at least 12 '??'-terminated fields into slot i. Field 1 is the
    ''' serial, 2 CaleaBDserver, 3 DataCurenta, 4 DataStart, 5 and 6 the ContactManager and
    ''' maintenance expiry dates, 7 and 8 their activation digits, 9 VariantaApp, 10 DemoApp, 11
    ''' NumeUser and 12 UserWin. It sets no application rights and shows no error text.
    ''' </summary>
    Public Function extrageInformatii_PachetCM2009(ByVal i As Integer, ByVal inf As String) As String
        Dim pozdelim As Integer
        Dim nr_delimitatori As Integer = 0
        Dim Index As Integer = 0
        Dim zz As String
        ' The delimiter count is checked first, so a record with fewer than 12 fields leaves the
        ' slot untouched.
        While Index < inf.Length - 1
            pozdelim = inf.Substring(Index, inf.Length - Index).IndexOf("??")
            If pozdelim > -1 Then
                nr_delimitatori = nr_delimitatori + 1
                Index += pozdelim + 2
            End If
        End While
        If nr_delimitatori < 12 Then Return "invalid"
        Index = 0
        nr_delimitatori = 0
        Try
            While (Index < inf.Length - 1)
                pozdelim = inf.Substring(Index, inf.Length - Index).IndexOf("??")
                If pozdelim > -1 Then
                    nr_delimitatori += 1
                    If nr_delimitatori = 1 Then
                        Me(i) = inf.Substring(Index, pozdelim)
                        If Me(i) = "" Then
                            Return "invalid"
                        End If
                    End If
                    If nr_delimitatori = 2 Then
                        Me.CaleaBDserver(i) = inf.Substring(Index, pozdelim)
                    End If
                    If nr_delimitatori = 3 Then
                        zz = inf.Substring(Index, pozdelim)

                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataCurenta(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataCurenta(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If

                    End If
                    If nr_delimitatori = 4 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataStart(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataStart(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If

                    End If
                    If nr_delimitatori = 5 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataExpirareContactManager(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataExpirareContactManager(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If

                    End If
                    If nr_delimitatori = 6 Then
                        zz = inf.Substring(Index, pozdelim)
                        If zz.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
                            Me.DataExpirareContactManagerMentenanta(i) = clsFormatareGrupBox.ModificareSeparatorZecimal(zz)
                        Else
                            Me.DataExpirareContactManagerMentenanta(i) = Convert.ToDecimal(inf.Substring(Index, pozdelim))
                        End If
                    End If
                    If nr_delimitatori = 7 Then
                        Me.ContactManager_Activ(i) = inf.Substring(Index, pozdelim)

                    End If
                    If nr_delimitatori = 8 Then
                        Me.ContactManagerMentenanta_Activ(i) = inf.Substring(Index, pozdelim)

                    End If
                    If nr_delimitatori = 9 Then
                        Me.VariantaApp(i) = inf.Substring(Index, pozdelim)

                    End If


                    ' DemoApp is Boolean, so this field must convert to Boolean, such as the
                    ' "True" or "False" the builder writes. Other text throws, and the record is
                    ' invalid.
                    If nr_delimitatori = 10 Then
                        Me.DemoApp(i) = inf.Substring(Index, pozdelim)

                    End If

                    If nr_delimitatori = 11 Then
                        Me.NumeUser(i) = inf.Substring(Index, pozdelim)
                    End If

                    If nr_delimitatori = 12 Then
                        Me.UserWin(i) = inf.Substring(Index, pozdelim)
                    End If

                    Index += pozdelim + 2

                End If
            End While

        Catch
            ' Fields assigned before the failing one remain in the slot.
            Return "invalid"
        End Try


        Return "valid"
    End Function

    ' ++++++++++++++++++++++++++++++: GESTIONARE CALEA SL DIN REGISTRU grup "OptiuneDB"
    Public Function ReadSetting(ByVal key As String) As String
        ' Reads one key of the OptiuneDB registry group. The helper returns the markers "noreg"
        ' and "novalue" instead of a value, and both fall back to ReadDefaultSetting.
        Dim Result As String = String.Empty
        Dim valoare As String = clsFormatareCheckBox.regKeyGarnetoValue("\OptiuneDB", key).ToString
        If Not valoare.Equals("noreg") AndAlso Not valoare.Equals("novalue") Then
            Result = valoare.ToString
        Else
            Result = ReadDefaultSetting(key)
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Defaults for the six settings the ISDP record keeps in the registry. Paths default to
    ''' "nedefinit", TipModConectare to "2", NumeUser to "necunoscut" and UserWin to the current
    ''' Windows user name. Any other key gives an empty string.
    ''' </summary>
    Private Function ReadDefaultSetting(ByVal key As String) As String

        Dim Result As String = ""
        Select Case key

            Case "CaleaBDserver"
                Result = "nedefinit"
            Case "CaleaBDserverDeconectat"
                Result = "nedefinit"
            Case "CaleaPM"
                Result = "nedefinit"
            Case "TipModConectare"
                Result = "2"
            Case "NumeUser"
                Result = "necunoscut"
            Case "UserWin"
                Result = System.Environment.UserName
        End Select
        Return Result
    End Function
    ''' <summary>
    ''' Writes through the same registry helper and group that ReadSetting reads.
    ''' </summary>
    Public Sub WriteSetting(ByVal key As String, ByVal value As String)
        clsFormatareCheckBox.regKeyGarnetoValue("\OptiuneDB", key) = value
    End Sub


    ''' <summary>
    ''' Finds the first slot with this disk serial and makes it the current user. It sets that
    ''' slot's empty paths to "nedefinit" and any TipModConectare outside 1..4 to 2. Returns "gasit"
    ''' or "negasit". Flags on other slots are not cleared, so GetUserCurent returns the lowest
    ''' flagged slot.
    ''' </summary>
    Public Function cautHddCurent(ByVal serialHdd As String) As String
        For i As Integer = 0 To 100
            If Not IsNothing(Me.arrUser(i)) Then
                If Me.arrUser(i).SerialHDD = serialHdd Then
                    Me.arrUser(i).UserCurent = True
                    If Me.arrUser(i).CaleaBDserver = "" Then
                        Me.arrUser(i).CaleaBDserver = "nedefinit"
                    End If
                    If Me.arrUser(i).CaleaBDserverDeconectat = "" Then
                        Me.arrUser(i).CaleaBDserverDeconectat = "nedefinit"
                    End If
                    Dim cai As Integer
                    If Me.arrUser(i).TipModConectare >= 1 AndAlso Me.arrUser(i).TipModConectare <= 4 Then
                        cai = Me.arrUser(i).TipModConectare
                    Else
                        cai = 2
                        Me.arrUser(i).TipModConectare = 2
                    End If

                    Return "gasit"
                End If
            End If
        Next
        Return "negasit"


    End Function


    ''' <summary>
    ''' Copies the paths, dates and activation digits of slot i into every other filled slot.
    ''' Serial, user names, TipModConectare, the ContactManager fields and the licence type stay per
    ''' slot. Slot i must exist.
    ''' </summary>
    Public Sub propagareInINI(ByVal i As Integer)
        For t As Integer = 0 To 100
            If Not IsNothing(Me.arrUser(t)) AndAlso i <> t Then
                Me.arrUser(t).CaleaBDserver = Me.arrUser(i).CaleaBDserver
                Me.arrUser(t).CaleaBDserverDeconectat = Me.arrUser(i).CaleaBDserverDeconectat
                Me.arrUser(t).CaleaPM = Me.arrUser(i).CaleaPM
                Me.arrUser(t).DataStart = Me.arrUser(i).DataStart
                Me.arrUser(t).DataCurenta = Me.arrUser(i).DataCurenta
                Me.arrUser(t).DataExpirareAntemasuratoare = Me.arrUser(i).DataExpirareAntemasuratoare
                Me.arrUser(t).DataExpirareEstimator = Me.arrUser(i).DataExpirareEstimator
                Me.arrUser(t).DataExpirareDecontare = Me.arrUser(i).DataExpirareDecontare
                Me.arrUser(t).DataExpirareOfertare = Me.arrUser(i).DataExpirareOfertare
                Me.arrUser(t).DataExpirareProjectManager = Me.arrUser(i).DataExpirareProjectManager
                Me.arrUser(t).DataExpirareComparativ = Me.arrUser(i).DataExpirareComparativ
                Me.arrUser(t).DataExpirareMentenanta = Me.arrUser(i).DataExpirareMentenanta


                Me.arrUser(t).Antemasuratoare_Activ = Me.arrUser(i).Antemasuratoare_Activ
                Me.arrUser(t).Estimator_Activ = Me.arrUser(i).Estimator_Activ
                Me.arrUser(t).Decontare_Activ = Me.arrUser(i).Decontare_Activ
                Me.arrUser(t).Ofertare_Activ = Me.arrUser(i).Ofertare_Activ
                Me.arrUser(t).ProjectManager_Activ = Me.arrUser(i).ProjectManager_Activ
                Me.arrUser(t).Comparativ_Activ = Me.arrUser(i).Comparativ_Activ
                Me.arrUser(t).Mentenanta_Activ = Me.arrUser(i).Mentenanta_Activ

              
            End If
        Next


    End Sub

    ''' <summary>
    ''' Writes one encrypted line per filled slot to the application's INI file, or to caleIniTemp
    ''' when dinSetup is True. Slots whose NumeUser is "registrii" are skipped. Only package code 12
    ''' builds a record, and building it also writes the registry settings. For any other code, each
    ''' line is the encryption of an empty string.
    ''' </summary>
    Public Sub salvezINI(ByVal dinSetup As Boolean, ByRef caleIniTemp As String, ByVal codAplicatieApelanta As Integer)


        Dim varPentriuIni As String = ""
        Dim formatare As New clsFormatareTree(codAplicatieApelanta)

        Dim cale As String = clsFormatareGrupBox.getStringCaleIni(codAplicatieApelanta)
        If dinSetup Then
            cale = caleIniTemp
        End If

        ' OpenMode.Output creates or truncates the file before the first line is written, so the
        ' previous content is replaced, not appended to.
        FileOpen(1, cale, OpenMode.Output)
        Dim i As Integer
        For i = 0 To 100
            If Not IsNothing(Me.arrUser(i)) Then
                If Me.NumeUser(i) <> "registrii" Then
                
                    ' The package code comes from a clsFormatareTree built for the calling
                    ' application.
                    Select Case formatare._CodPachet
                        Case 12
                            varPentriuIni = cumulareInformatii_pachetISDP_1_0(i)

                    End Select
           
                    ' Encrypted with clsFormatareControl.passRijndaelINI; decriptareInf with the
                    ' same password recovers the '??' text.
                    PrintLine(1, criptareInf(varPentriuIni, clsFormatareControl.passRijndaelINI))
                End If
            End If


        Next
        FileClose(1)
       

    End Sub


    ''' <summary>
    ''' Encodes text and password as UTF-16 bytes and encrypts them with
    ''' clsFormatarePanel.EncryptData. The result is returned as two uppercase hex digits per byte,
    ''' so bytes 10 and 255 become "0AFF". decriptareInf reverses it.
    ''' </summary>
    Public Function criptareInf(ByVal inf As String, ByVal pass As String) As String
        Dim byOut As String = ""
        Dim obj As New clsFormatarePanel
        Dim bINF() As Byte
        bINF = System.Text.Encoding.Unicode.GetBytes(inf)
        Dim byKey() As Byte
        byKey = System.Text.Encoding.Unicode.GetBytes(pass)
        Dim bini() As Byte
        bini = obj.EncryptData(bINF, byKey)
        Dim i As Integer
        For i = 0 To UBound(bini)
            ' Right("0" & Hex(b), 2) pads single-digit values: Hex(10) is "A", padded to "0A", so
            ' every byte takes exactly two characters.
            byOut = byOut & Right("0" & Hex(bini(i)), 2)
        Next

        Return byOut
    End Function

    ''' <summary>
    ''' Inverse of criptareInf. It expects the even-length hex text that criptareInf produces,
    ''' rebuilds one byte per character pair, decrypts with the same password and decodes the result
    ''' as UTF-16.
    ''' </summary>
    Public Function decriptareInf(ByVal inf As String, ByVal pass As String) As String
        Dim i As Integer
        Dim obj As New clsFormatarePanel
        Dim bini() As Byte
        Dim byOut As String = ""
        Dim leng As Integer = Len(inf)
        ' One byte per two characters: "0AFF" has length 4, so the array gets indices 0 and 1.
        ' They are filled from positions 1 and 3 as "&H0A" = 10 and "&HFF" = 255.
        ReDim bini(leng \ 2 - 1)
        For i = 1 To leng Step 2
            bini(i \ 2) = ("&H" & Mid$(inf, i, 2))
        Next

        Dim afisOut() As Byte
        Dim bKey() As Byte
        bKey = System.Text.Encoding.Unicode.GetBytes(pass)
        afisOut = obj.DecryptData(bini, bKey)
        byOut = System.Text.Encoding.Unicode.GetString(afisOut)
        Return byOut
    End Function

    ''' <summary>
    ''' Builds the CM2009 record for slot i as 12 '??'-terminated fields, in the order
    ''' extrageInformatii_PachetCM2009 reads them. Empty text fields get placeholders ("nedefinit",
    ''' "necunoscuta", "necunoscut"), and an empty UserWin gets the current Windows user name. The
    ''' serial is therefore the only field that can come out empty and make the record unreadable.
    ''' </summary>
    Public Function cumulareInformatii_pachetCM2009(ByVal i As Integer) As String

        Dim varPentriuIni As String
        varPentriuIni = Me(i) & "??"
        If Me.CaleaBDserver(i) = "" Then
            varPentriuIni = varPentriuIni & "nedefinit??"
        Else
            varPentriuIni = varPentriuIni & Me.CaleaBDserver(i) & "??"
        End If

        ' DataCurenta is appended with the default Double-to-string conversion, while the other
        ' dates below go through the separator check.
        varPentriuIni = varPentriuIni & Me.DataCurenta(i) & "??"
        ' Dates whose text lacks the current decimal separator, such as the whole day number
        ' 45000, pass through ModificareSeparatorZecimal before being appended. The parser applies
        ' the same check when reading them back.
        If Me.DataStart(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataStart(i).ToString) & "??"
        Else
            varPentriuIni = varPentriuIni & Me.DataStart(i) & "??"
        End If
        If Me.DataExpirareContactManager(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataExpirareContactManager(i).ToString) & "??"
        Else
            If Me.DataExpirareContactManager(i) = 0 Then
                varPentriuIni = varPentriuIni & New Date(630822816000000000).ToOADate & "??"
            Else
                varPentriuIni = varPentriuIni & Me.DataExpirareContactManager(i) & "??"
            End If

        End If
        If Me.DataExpirareContactManagerMentenanta(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataExpirareContactManagerMentenanta(i).ToString) & "??"
        Else
            If Me.DataExpirareContactManagerMentenanta(i) = 0 Then
                varPentriuIni = varPentriuIni & New Date(630822816000000000).ToOADate & "??"
            Else
                varPentriuIni = varPentriuIni & Me.DataExpirareContactManagerMentenanta(i) & "??"
            End If

        End If


        varPentriuIni = varPentriuIni & Me.ContactManager_Activ(i) & "??"
        varPentriuIni = varPentriuIni & Me.ContactManagerMentenanta_Activ(i) & "??"
        If Me.VariantaApp(i) = "" Then
            varPentriuIni = varPentriuIni & "necunoscuta??"
        Else
            varPentriuIni = varPentriuIni & Me.VariantaApp(i) & "??"
        End If
        varPentriuIni = varPentriuIni & Me.DemoApp(i) & "??"
        If Me.NumeUser(i) = "" Then
            varPentriuIni = varPentriuIni & "necunoscut??"
        Else
            varPentriuIni = varPentriuIni & Me.NumeUser(i) & "??"
        End If
        If Me.UserWin(i) = "" Then
            varPentriuIni = varPentriuIni & System.Environment.UserName & "??"
        Else
            varPentriuIni = varPentriuIni & Me.UserWin(i) & "??"
        End If
        Return varPentriuIni

    End Function

    ''' <summary>
    ''' Builds the 15-field ISDP record for slot i, in the order extrageInformatii_PachetISDP_1_0
    ''' reads it. It first writes paths, TipModConectare and user names to the OptiuneDB registry
    ''' group, since the parser takes those six values from the registry rather than from the text.
    ''' </summary>
    Public Function cumulareInformatii_pachetISDP_1_0(ByVal i As Integer) As String
        Dim varPentriuIni As String
        varPentriuIni = Me(i) & "??"

        ' Each empty value is replaced by the default ReadDefaultSetting would supply, so a saved
        ' and re-read record comes back with the same settings.
        If String.IsNullOrEmpty(Me.CaleaBDserver(i)) OrElse Me.CaleaBDserver(i) = "" Then
            WriteSetting("CaleaBDserver", "nedefinit")
        Else
            WriteSetting("CaleaBDserver", Me.CaleaBDserver(i))
        End If
        If String.IsNullOrEmpty(Me.CaleaBDserverDeconectat(i)) OrElse Me.CaleaBDserverDeconectat(i) = "" Then
            WriteSetting("CaleaBDserverDeconectat", "nedefinit")
        Else
            WriteSetting("CaleaBDserverDeconectat", Me.CaleaBDserverDeconectat(i))
        End If
        If String.IsNullOrEmpty(Me.CaleaPM(i)) OrElse Me.CaleaPM(i) = "" Then
            WriteSetting("CaleaPM", "nedefinit")
        Else
            WriteSetting("CaleaPM", Me.CaleaPM(i))
        End If
        ' TipModConectare is an Integer, so only the comparison with 0 can match here, and 0 is
        ' stored as "2".
        If String.IsNullOrEmpty(Me.TipModConectare(i)) OrElse Me.TipModConectare(i) = 0 Then
            WriteSetting("TipModConectare", "2")
        Else
            WriteSetting("TipModConectare", Me.TipModConectare(i))
        End If
        If String.IsNullOrEmpty(Me.NumeUser(i)) OrElse Me.NumeUser(i) = "" Then
            WriteSetting("NumeUser", "necunoscut")
        Else
            WriteSetting("NumeUser", Me.NumeUser(i))
        End If
        If String.IsNullOrEmpty(Me.UserWin(i)) OrElse Me.UserWin(i) = "" Then
            WriteSetting("UserWin", System.Environment.UserName)
        Else
            WriteSetting("UserWin", Me.UserWin(i))
        End If

        varPentriuIni = varPentriuIni & Me.DataCurenta(i) & "??"
        If Me.DataStart(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataStart(i).ToString) & "??"
        Else
            varPentriuIni = varPentriuIni & Me.DataStart(i) & "??"
        End If
        If Me.DataExpirareAntemasuratoare(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataExpirareAntemasuratoare(i).ToString) & "??"
        Else
            If Me.DataExpirareAntemasuratoare(i) = 0 Then
                varPentriuIni = varPentriuIni & New Date(630822816000000000).ToOADate & "??"
            Else
                varPentriuIni = varPentriuIni & Me.DataExpirareAntemasuratoare(i) & "??"
            End If

        End If
        If Me.DataExpirareEstimator(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataExpirareEstimator(i).ToString) & "??"
        Else
            If Me.DataExpirareEstimator(i) = 0 Then
                varPentriuIni = varPentriuIni & New Date(630822816000000000).ToOADate & "??"
            Else
                varPentriuIni = varPentriuIni & Me.DataExpirareEstimator(i) & "??"
            End If

        End If
        If Me.DataExpirareDecontare(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataExpirareDecontare(i).ToString) & "??"
        Else
            If Me.DataExpirareDecontare(i) = 0 Then
                varPentriuIni = varPentriuIni & New Date(630822816000000000).ToOADate & "??"
            Else
                varPentriuIni = varPentriuIni & Me.DataExpirareDecontare(i) & "??"
            End If

        End If
        If Me.DataExpirareOfertare(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataExpirareOfertare(i).ToString) & "??"
        Else
            If Me.DataExpirareOfertare(i) = 0 Then
                varPentriuIni = varPentriuIni & New Date(630822816000000000).ToOADate & "??"
            Else
                varPentriuIni = varPentriuIni & Me.DataExpirareOfertare(i) & "??"
            End If

        End If
        If Me.DataExpirareProjectManager(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataExpirareProjectManager(i).ToString) & "??"
        Else
            If Me.DataExpirareProjectManager(i) = 0 Then
                varPentriuIni = varPentriuIni & New Date(630822816000000000).ToOADate & "??"
            Else
                varPentriuIni = varPentriuIni & Me.DataExpirareProjectManager(i) & "??"
            End If

        End If
        If Me.DataExpirareComparativ(i).ToString.IndexOf(clsFormatareGrupBox.SeparatorZecimal) = -1 Then
            varPentriuIni = varPentriuIni & clsFormatareGrupBox.ModificareSeparatorZecimal(Me.DataExpirareComparativ(i).ToString) & "??"
        Else
            If Me.DataExpirareComparativ(i) = 0 Then
                varPentriuIni = varPentriuIni & New Date(630822816000000000).ToOADate & "??"
            Else
                varPentriuIni = varPentriuIni & Me.DataExpirareComparativ(i) & "??"
            End If

        End If

        ' Activation digits go out as plain integers, the form the parser assigns back to the
        ' Integer properties.
        varPentriuIni = varPentriuIni & Me.Antemasuratoare_Activ(i) & "??"
        varPentriuIni = varPentriuIni & Me.Estimator_Activ(i) & "??"
        varPentriuIni = varPentriuIni & Me.Decontare_Activ(i) & "??"
        varPentriuIni = varPentriuIni & Me.Ofertare_Activ(i) & "??"
        varPentriuIni = varPentriuIni & Me.ProjectManager_Activ(i) & "??"
        varPentriuIni = varPentriuIni & Me.Comparativ_Activ(i) & "??"

        Return varPentriuIni
    End Function

    ''' <summary>
    ''' Default property, so Me(i) in this class means the disk serial of slot i. It is the first
    ''' field of both record formats and the value cautHddCurent searches by.
    ''' </summary>
    Default Public Property SerialHDD(ByVal i As Integer) As String
        Get
            Return Me.arrUser(i).SerialHDD
        End Get
        Set(ByVal Value As String)
            Me.arrUser(i).SerialHDD = Value
        End Set
    End Property

    ''' <summary>
    ''' Like every indexed property below, this forwards straight to the record in slot i without
    ''' checking that the slot exists.
    ''' </summary>
    Public Property CaleaBDserver(ByVal i As Integer) As String
        Get
            Return Me.arrUser(i).CaleaBDserver
        End Get
        Set(ByVal Value As String)
            Me.arrUser(i).CaleaBDserver = Value
        End Set
    End Property
    Public Property CaleaBDserverDeconectat(ByVal i As Integer) As String
        Get
            Return Me.arrUser(i).CaleaBDserverDeconectat
        End Get
        Set(ByVal Value As String)
            Me.arrUser(i).CaleaBDserverDeconectat = Value
        End Set
    End Property

    Public Property CaleaPM(ByVal i As Integer) As String
        Get
            Return Me.arrUser(i).CaleaPM
        End Get
        Set(ByVal Value As String)
            Me.arrUser(i).CaleaPM = Value
        End Set
    End Property
    ''' <summary>
    ''' Key access mode. The three HASP_* aliases share the value of server, so code branching on
    ''' server also covers them. With nedefinit, every dispatcher falls through to its fallback
    ''' return.
    ''' </summary>
    Public Enum tipuriHASP
        nedefinit
        local
        server
        ' the network (server) key under the callers' names
        HASP_NET50 = server
        HASP_LPT = server
        HASP_SERIAL = server
    End Enum
    ''' <summary>
    ''' NetworkUsersComsumer is another name for remote. Because it takes remote's value,
    ''' Corporatist and PrezentareReport continue from it as 3 and 4.
    ''' </summary>
    Public Enum moduriDeLucru
        nedefinit
        client_server
        remote
        NetworkUsersComsumer = remote
        Corporatist
        PrezentareReport
    End Enum
    Public Function getTipHASP() As tipuriHASP
        Return _tipHASP
    End Function
    ''' <summary>
    ''' Changes only the shared mode used for dispatch. The key object keeps the feature options
    ''' chosen when the instance was built.
    ''' </summary>
    Public Sub setTipHASP(ByVal tip As tipuriHASP)
        _tipHASP = tip
    End Sub
    Public Function getModDeLucru() As moduriDeLucru
        Return _modLucru
    End Function
    ''' <summary>
    ''' Read by conectareUtilizator_HASP_NET50, which picks a numeric or text computer ID, and by
    ''' versiuneCheieCompatibila.
    ''' </summary>
    Public Sub setModDeLucru(ByVal tip As moduriDeLucru)
        _modLucru = tip
    End Sub
    ''' <summary>
    ''' cautHddCurent keeps this within 1 to 4, replacing anything else with 2. The ISDP record
    ''' stores it in the registry, with 0 written as 2.
    ''' </summary>
    Public Property TipModConectare(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).TipModConectare
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).TipModConectare = Value
        End Set
    End Property

    ''' <summary>
    ''' Dates in this class are OA day numbers held as Double. The key readers supply whole days,
    ''' while values parsed from text records may carry fractions.
    ''' </summary>
    Public Property DataCurenta(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataCurenta
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataCurenta = Value
        End Set
    End Property

    Public Property DataStart(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataStart
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataStart = Value
        End Set
    End Property

    Public Property DemoApp(ByVal i As Integer) As Boolean
        Get
            Return Me.arrUser(i).DemoApp
        End Get
        Set(ByVal Value As Boolean)
            Me.arrUser(i).DemoApp = Value
        End Set
    End Property

    Public Property VariantaApp(ByVal i As Integer) As String
        Get
            Return Me.arrUser(i).VariantaApp
        End Get
        Set(ByVal Value As String)
            Me.arrUser(i).VariantaApp = Value
        End Set
    End Property

    Public Property NumeUser(ByVal i As Integer) As String
        Get
            Return Me.arrUser(i).NumeUser
        End Get
        Set(ByVal Value As String)
            Me.arrUser(i).NumeUser = Value
        End Set
    End Property
    Public Property UserWin(ByVal i As Integer) As String
        Get
            Return Me.arrUser(i).UserWin
        End Get
        Set(ByVal Value As String)
            Me.arrUser(i).UserWin = Value
        End Set
    End Property

    Public Property DataExpirareAntemasuratoare(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataExpirareAntemasuratoare
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataExpirareAntemasuratoare = Value
        End Set
    End Property
    Public Property DataExpirareEstimator(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataExpirareEstimator
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataExpirareEstimator = Value
        End Set
    End Property
    Public Property DataExpirareDecontare(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataExpirareDecontare
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataExpirareDecontare = Value
        End Set
    End Property
    Public Property DataExpirareOfertare(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataExpirareOfertare
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataExpirareOfertare = Value
        End Set
    End Property
    Public Property DataExpirareProjectManager(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataExpirareProjectManager
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataExpirareProjectManager = Value
        End Set
    End Property
    Public Property DataExpirareComparativ(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataExpirareComparativ
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataExpirareComparativ = Value
        End Set
    End Property
    Public Property DataExpirareMentenanta(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataExpirareMentenanta
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataExpirareMentenanta = Value
        End Set
    End Property
    Public Property Antemasuratoare_Activ(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).Antemasuratoare_Activ
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).Antemasuratoare_Activ = Value
        End Set
    End Property
    Public Property Estimator_Activ(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).Estimator_Activ
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).Estimator_Activ = Value
        End Set
    End Property
    Public Property Decontare_Activ(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).Decontare_Activ
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).Decontare_Activ = Value
        End Set
    End Property
    Public Property Ofertare_Activ(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).Ofertare_Activ
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).Ofertare_Activ = Value
        End Set
    End Property
    Public Property ProjectManager_Activ(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).ProjectManager_Activ
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).ProjectManager_Activ = Value
        End Set
    End Property

    Public Property Comparativ_Activ(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).Comparativ_Activ
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).Comparativ_Activ = Value
        End Set
    End Property

    Public Property Mentenanta_Activ(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).Mentenanta_Activ
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).Mentenanta_Activ = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter accepts -1, the no-current-user result of GetUserCurent, and answers trial for
    ''' it. The setter has no such guard.
    ''' </summary>
    Public Property TipLicenta(ByVal i As Integer) As clsDrepturiAplicatie.tipuriLicenta
        Get
            If i > -1 Then
                Return Me.arrUser(i).TipLicenta
            End If
            Return clsDrepturiAplicatie.tipuriLicenta.trial
        End Get
        Set(ByVal Value As clsDrepturiAplicatie.tipuriLicenta)
            Me.arrUser(i).TipLicenta = Value
        End Set
    End Property
    Public Property DataExpirareContactManager(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataExpirareContactManager
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataExpirareContactManager = Value
        End Set
    End Property
    Public Property DataExpirareContactManagerMentenanta(ByVal i As Integer) As Double
        Get
            Return Me.arrUser(i).DataExpirareContactManagerMentenanta
        End Get
        Set(ByVal Value As Double)
            Me.arrUser(i).DataExpirareContactManagerMentenanta = Value
        End Set
    End Property
    Public Property ContactManager_Activ(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).ContactManager_Activ
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).ContactManager_Activ = Value
        End Set
    End Property
    Public Property ContactManagerMentenanta_Activ(ByVal i As Integer) As Integer
        Get
            Return Me.arrUser(i).ContactManagerMentenanta_Activ
        End Get
        Set(ByVal Value As Integer)
            Me.arrUser(i).ContactManagerMentenanta_Activ = Value
        End Set
    End Property
    Public Property UserCurent(ByVal i As Integer) As Boolean
        Get
            Return Me.arrUser(i).UserCurent
        End Get
        Set(ByVal Value As Boolean)
            Me.arrUser(i).UserCurent = Value
        End Set
    End Property

    ''' <summary>
    ''' 1-based NET50 slot of this installation, read once from the PozitieLicenta registry value
    ''' and cached. Missing or non-numeric values become 0 and are cached too. A position of 0 or
    ''' less makes getTipLicenta_HASP return doarcitire and getModul_Activ_HASP_NET50 return 0. The
    ''' setter updates registry and cache together.
    ''' </summary>
    Public Property getPozitieLicentaInReg_NET50() As Integer
        Get
            If _pozitieLicentaInReg_NET50 = -1 Then
                _pozitieLicentaInReg_NET50 = getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "PozitieLicenta"))
            End If
            Return _pozitieLicentaInReg_NET50
        End Get
        Set(ByVal value As Integer)
            clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "PozitieLicenta") = value
            _pozitieLicentaInReg_NET50 = value
        End Set
    End Property
    ''' <summary>
    ''' License name from the NumeLicenta registry value, trimmed and cached. The read is repeated
    ''' only while the cached text is "nedefinit". The setter stores the value untrimmed in both
    ''' places.
    ''' </summary>
    Public Property getNumeLicentaInReg_NET50() As String
        Get
            If _numeLicentaInReg_NET50 = "nedefinit" Then
                _numeLicentaInReg_NET50 = getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "NumeLicenta")).Trim()

            End If
            Return _numeLicentaInReg_NET50
        End Get
        Set(ByVal value As String)
            clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Licenta", "NumeLicenta") = value
            _numeLicentaInReg_NET50 = value
        End Set
    End Property

    ''' <summary>
    ''' Claims NET50 slot pozitieLicenta for this computer. The slot's nrCrt byte must be nonzero,
    ''' its trimmed 20-character name must equal numeLicenta exactly, and its stored computer ID
    ''' must be 0 or already serieCalc. Otherwise it returns False and writes nothing. On success it
    ''' writes the ID, the machine name and a login timestamp to the slot and returns True.
    ''' </summary>
    Public Function validarePozitieLicentaInReg(ByVal pozitieLicenta As Integer, ByVal numeLicenta As String, ByVal serieCalc As Long) As Boolean
        Dim dataOraLogin As Int64
        ' Reads pozitieLicenta * 94 bytes from the start of Main, so the requested slot is the
        ' last block of the buffer.
        Dim byteLicense() As Byte = getArrBytesMain_HASP_NET50(pozitieLicenta)
        Dim serieCalcConec As Int64
        Dim poz As Integer = 0
        Dim nrCrt As String = getNrCrt_HASP_NET50(byteLicense, GetType(System.String), pozitieLicenta)
        Dim nrSerie As String


        ' A failed parse leaves poz at 0, so an unreadable counter is treated like an empty slot.
        Int32.TryParse(nrCrt, poz)
        If poz = 0 Then
            Return False
        End If

        Dim numeLicentaHasp As String
        numeLicentaHasp = getNumeLicenta_HASP_NET50(byteLicense, GetType(System.String), pozitieLicenta)
        If numeLicentaHasp.Trim <> numeLicenta Then
            Return False
        End If
        serieCalcConec = 0
        ' The 5-byte ID comes back as ten digits. A failed TryParse leaves 0, which the check
        ' below treats as a free slot.
        nrSerie = getIDcalcConectat_HASP_NET50(byteLicense, GetType(System.String), pozitieLicenta)

        Int64.TryParse(nrSerie, serieCalcConec)

        If serieCalcConec <> 0 _
            AndAlso serieCalcConec <> serieCalc Then
            Return False
        End If
        setIDcalc_HASP_NET50(pozitieLicenta, serieCalc)

        Dim numecalcConec = My.Computer.Name

        setNumeCalc_HASP_NET50(pozitieLicenta, numecalcConec)


        ' The login timestamp is five digits of whole day plus five digits of day fraction. For an
        ' OA value of 45000.75, dd is "45000" and oo is 0.75 * 100000 = "75000", giving
        ' 4500075000. That fits the 5-byte field.
        Dim dd As String = Format(Fix(Now.ToOADate), "00000")
        Dim oo As String = Format((CDec(Now.ToOADate) - CDec(Fix(Now.ToOADate))) * 100000, "00000")

        ' The 10-digit string is converted implicitly to Int64 here.
        dataOraLogin = dd & oo
        setDataOraLogin_HASP_NET50(pozitieLicenta, dataOraLogin)
        Return True

    End Function
    ''' <summary>
    ''' Remote variant: the stored ID is read as raw text and must equal serieCalc exactly, with no
    ''' free-slot exception. The ID is written back as text, and the Windows user name takes the
    ''' place of the machine name.
    ''' </summary>
    Public Function validarePozitieLicentaInReg_remote(ByVal pozitieLicenta As Integer, ByVal numeLicenta As String, ByVal serieCalc As String) As Boolean
        Dim dataOraLogin As Int64
        Dim byteLicense() As Byte = getArrBytesMain_HASP_NET50(pozitieLicenta)

        Dim poz As Integer = 0
        Dim nrCrt As String = getNrCrt_HASP_NET50(byteLicense, GetType(System.String), pozitieLicenta)
        Dim nrSerie As String


        Int32.TryParse(nrCrt, poz)
        If poz = 0 Then
            Return False
        End If

        Dim numeLicentaHasp As String
        numeLicentaHasp = getNumeLicenta_HASP_NET50(byteLicense, GetType(System.String), pozitieLicenta)
        If numeLicentaHasp.Trim <> numeLicenta Then
            Return False
        End If

        ' GetType(System.SByte) selects the text reading in getIDcalcConectat_HASP_NET50, matching
        ' how setIDcalc_HASP_NET50_remote stores the ID.
        nrSerie = getIDcalcConectat_HASP_NET50(byteLicense, GetType(System.SByte), pozitieLicenta)
        If nrSerie.Trim <> serieCalc Then
            Return False
        End If
        setIDcalc_HASP_NET50_remote(pozitieLicenta, serieCalc)

        Dim numecalcConec = System.Environment.UserName

        setNumeCalc_HASP_NET50(pozitieLicenta, numecalcConec)


        Dim dd As String = Format(Fix(Now.ToOADate), "00000")
        Dim oo As String = Format((CDec(Now.ToOADate) - CDec(Fix(Now.ToOADate))) * 100000, "00000")

        dataOraLogin = dd & oo
        setDataOraLogin_HASP_NET50(pozitieLicenta, dataOraLogin)
        Return True

    End Function


    ''' <summary>
    ''' PRO keeps the version in License byte 1 and NET50 in byte 0. With GetType(String) it is two
    ''' digits (4 gives "04"), the form versiuneCheieCompatibila compares with the local version. An
    ''' undefined mode returns "-1".
    ''' </summary>
    Public Function getVersiuneLicenta_HASP(ByVal HaspBytes() As Byte, ByVal tip As Type) As Object
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getVersiuneLicenta_HASP_PRO(HaspBytes, tip)
            Case tipuriHASP.server
                Return getVersiuneLicenta_HASP_NET50(HaspBytes, tip)
        End Select
        Return "-1"
    End Function

    ''' <summary>
    ''' Loads slot i from the key: module activation values (2 active, 0 not), licence type and
    ''' expiry dates. It then rebuilds the application rights and marks slot i current. Slot i must
    ''' exist; the function returns True whenever it completes.
    ''' </summary>
    Public Function extrageInformatii_CheieHARD(ByVal i As Integer, ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Boolean

        ' Main holds the module dates in both layouts, so all the activation and date readers
        ' below take this buffer.
        HaspBytes = Me.getArrBytesMain()
        Me.Antemasuratoare_Activ(i) = getAntemasuratoareActiv_HASP(HaspBytes)
        Me.Estimator_Activ(i) = getEstimatorActiv_HASP(HaspBytes)
        Me.Decontare_Activ(i) = getDecontActiv_HASP(HaspBytes)
        Me.Ofertare_Activ(i) = getOfertareActiv_HASP(HaspBytes)
        Me.ProjectManager_Activ(i) = getProjectManagerActiv_HASP(HaspBytes)
        Me.Comparativ_Activ(i) = getComparativActiv_HASP(HaspBytes)
        Me.Mentenanta_Activ(i) = getMentenantaActiv_HASP(HaspBytes)

        ' In PRO mode getTipLicenta_HASP reads the License file itself. In NET50 mode it reads the
        ' access byte of the registry slot from this Main buffer.
        Me.TipLicenta(i) = getTipLicenta_HASP(HaspBytes)
        clsDrepturiAplicatie.PopulareDrepturiAplicatie()

        ' Only doarcitire and full change the global licence type; any other result leaves what
        ' PopulareDrepturiAplicatie set.
        Select Case getTipLicenta_HASP(HaspBytes)
            Case clsDrepturiAplicatie.tipuriLicenta.doarcitire
                clsDrepturiAplicatie.tipLicenta = clsDrepturiAplicatie.tipuriLicenta.doarcitire
            Case clsDrepturiAplicatie.tipuriLicenta.full
                clsDrepturiAplicatie.tipLicenta = clsDrepturiAplicatie.tipuriLicenta.full

        End Select
        ' The key ID is handed to clsDrepturiAplicatie before its state is read on the next line.
        clsDrepturiAplicatie.SetSerieHasp = clsFormatareCelulaGrid.getID_HASPString()
        Select Case clsDrepturiAplicatie.getStareHasp
            Case clsDrepturiAplicatie.tipStareHasp.liber

            ' For a key in one of these three states, the Certificate folder under the startup
            ' path is deleted and recreated holding only an empty CertificatLipsa.dc file. Every
            ' module date on the key is then set to 0.
            Case clsDrepturiAplicatie.tipStareHasp.furat, _
                clsDrepturiAplicatie.tipStareHasp.defect, _
                clsDrepturiAplicatie.tipStareHasp.dezactivat
                Dim path As String = System.Windows.Forms.Application.StartupPath & "\Certificate"
                If IO.Directory.Exists(path) Then
                    IO.Directory.Delete(path, True)
                End If
                Dim fn As String = System.Windows.Forms.Application.StartupPath & "\Certificate\CertificatLipsa.dc"
                If Not IO.File.Exists(fn) Then
                    If Not IO.Directory.Exists(path) Then
                        IO.Directory.CreateDirectory(path)
                    End If
                    IO.File.Create(fn)
                End If
                Me.dezactivareModule_HASP()
        End Select

        ' Rights need the value 2 from the activation readers. These values were read before any
        ' reset above, so a reset shows up in the rights only on a later call.
        clsDrepturiAplicatie.drepturiAplicatie.Antemasuratoare = IIf(Me.Antemasuratoare_Activ(i) = 2, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.Ofertare = IIf(Me.Estimator_Activ(i) = 2, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.Decontare = IIf(Me.Decontare_Activ(i) = 2, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.DevizGeneral = IIf(Me.Ofertare_Activ(i) = 2, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.ConstructPM = IIf(Me.ProjectManager_Activ(i) = 2, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.ComparativInvestitii = IIf(Me.Comparativ_Activ(i) = 2, True, False)
        clsDrepturiAplicatie.drepturiAplicatie.Mentenanta = IIf(Me.Mentenanta_Activ(i) = 2, True, False)

        ' Three report options are granted per key. Each is true only when the key ID text is
        ' listed for that option in clsDrepturiAplicatie.
        clsDrepturiAplicatie.drepturiAplicatie.OptRap_176_Numar_zecimale_afisate_Recapitulatie = clsDrepturiAplicatie.ClientiCuDreptUtilizareOptRap_176.Contains(getID_HASPString)
        clsDrepturiAplicatie.drepturiAplicatie.OptRap_184_Detalii_cheltuieli_directe_Afisare = clsDrepturiAplicatie.ClientiCuDreptUtilizareOptRap_184.Contains(getID_HASPString)
        clsDrepturiAplicatie.drepturiAplicatie.OptRap_189_Conf_ISO_din_2014 = clsDrepturiAplicatie.ClientiCuDreptUtilizareOptRap_189.Contains(getID_HASPString)


        Me.DataExpirareAntemasuratoare(i) = getDataExpirareAM_HASP(HaspBytes)
        Me.DataExpirareEstimator(i) = getDataExpirareESTIMA_HASP(HaspBytes)
        Me.DataExpirareDecontare(i) = getDataExpirareDEC_HASP(HaspBytes)
        Me.DataExpirareOfertare(i) = getDataExpirareOFE_HASP(HaspBytes)
        Me.DataExpirareProjectManager(i) = getDataExpirarePM_HASP(HaspBytes)
        Me.DataExpirareComparativ(i) = getDataExpirareCOMP_HASP(HaspBytes)
        Me.DataExpirareMentenanta(i) = getDataExpirareMENT_HASP(HaspBytes)
        ' Reads afresh from the License file, passing an empty buffer with citireDirecta, and
        ' keeps the whole-day part of the 4-byte value at byte 47.
        Me.DataCurenta(i) = getDataCurenta_HASP(New Byte() {}, True, True)


        Me.UserCurent(i) = True

        Return True
    End Function
    ''' <summary>
    ''' Maps the key's access code to a licence type. PRO always reads License byte 2 afresh: 2
    ''' gives doarcitire and every other value gives full. NET50 reads the access byte of the
    ''' registry slot from HaspBytes: 1 or 2 give full, anything else doarcitire. A slot position of
    ''' 0 or less gives doarcitire without reading, and an undefined mode returns 0.
    ''' </summary>
    Public Function getTipLicenta_HASP(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As clsDrepturiAplicatie.tipuriLicenta
        Select Case getTipHASP()
            Case tipuriHASP.local
                Dim _tipLicenta As Object = getTipAcces_HASP_PRO(HaspBytes, GetType(System.Int64), True)
                If _tipLicenta = 0 Then '0 nu exista   1 temporala   2 doarcitire  
                    Return clsDrepturiAplicatie.tipuriLicenta.full
                ElseIf _tipLicenta = 1 Then
                    Return clsDrepturiAplicatie.tipuriLicenta.full
                ElseIf _tipLicenta = 2 Then
                    Return clsDrepturiAplicatie.tipuriLicenta.doarcitire
                Else
                    Return clsDrepturiAplicatie.tipuriLicenta.full
                End If
            Case tipuriHASP.server
                Dim _tipLicenta As Object
                If Me.getPozitieLicentaInReg_NET50 <= 0 Then
                    Return clsDrepturiAplicatie.tipuriLicenta.doarcitire
                End If
                _tipLicenta = getTipAcces_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, citireDirecta)

                If _tipLicenta = 0 Then '0 nu exista   1 comlet    2 full
                    Return clsDrepturiAplicatie.tipuriLicenta.doarcitire
                ElseIf _tipLicenta = 1 Then
                    Return clsDrepturiAplicatie.tipuriLicenta.full
                ElseIf _tipLicenta = 2 Then
                    Return clsDrepturiAplicatie.tipuriLicenta.full
                Else
                    Return clsDrepturiAplicatie.tipuriLicenta.doarcitire
                End If
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Activation dispatchers return 2 for an active module and 0 otherwise. NET50 module numbers
    ''' are fixed: 1 Antemasuratoare, 2 Estimator, 3 Decontare, 4 Ofertare, 5 ProjectManager, 6
    ''' Comparativ, 7 Mentenanta. HaspBytes is ByRef, so with citireDirecta the freshly read buffer
    ''' replaces the caller's variable.
    ''' </summary>
    Public Function getAntemasuratoareActiv_HASP(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getAntemasuratoareActiv_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getModul_Activ_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 1, citireDirecta)
        End Select
        Return 0
    End Function

    Public Function getEstimatorActiv_HASP(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getEstimatorActiv_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getModul_Activ_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 2, citireDirecta)
        End Select
        Return 0
    End Function
    Public Function getDecontActiv_HASP(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getDecontActiv_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getModul_Activ_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 3, citireDirecta)
        End Select
        Return 0
    End Function
    Public Function getOfertareActiv_HASP(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getOfertareActiv_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getModul_Activ_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 4, citireDirecta)
        End Select
        Return 0
    End Function
    Public Function getProjectManagerActiv_HASP(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getProjectManagerActiv_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getModul_Activ_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 5, citireDirecta)
        End Select
        Return 0
    End Function
    Public Function getComparativActiv_HASP(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getComparativActiv_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getModul_Activ_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 6, citireDirecta)
        End Select
        Return 0
    End Function
    Public Function getMentenantaActiv_HASP(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getMentenantaActiv_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getModul_Activ_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 7, citireDirecta)
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Expiry dispatchers return the module's expiry as an OA day number, using the same module
    ''' numbers as the activation dispatchers. 0 means no date and -1 an undefined mode. In NET50
    ''' mode a slot position of 0 reads slot 1.
    ''' </summary>
    Public Function getDataExpirareAM_HASP(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getDataExpirareAM_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getDataModul_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 1, citireDirecta)
        End Select
        Return -1
    End Function
    Public Function getDataExpirareESTIMA_HASP(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getDataExpirareESTIMA_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getDataModul_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 2, citireDirecta)
        End Select
        Return -1
    End Function
    Public Function getDataExpirareDEC_HASP(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getDataExpirareDEC_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getDataModul_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 3, citireDirecta)
        End Select
        Return -1
    End Function
    Public Function getDataExpirareOFE_HASP(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getDataExpirareOFE_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getDataModul_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 4, citireDirecta)
        End Select
        Return -1
    End Function
    Public Function getDataExpirarePM_HASP(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getDataExpirarePM_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getDataModul_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 5, citireDirecta)
        End Select
        Return -1
    End Function
    Public Function getDataExpirareCOMP_HASP(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getDataExpirareCOMP_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getDataModul_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 6, citireDirecta)
        End Select
        Return -1
    End Function
    Public Function getDataExpirareMENT_HASP(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getDataExpirareMENT_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getDataModul_HASP_NET50(HaspBytes, GetType(System.Int64), Me.getPozitieLicentaInReg_NET50, 7, citireDirecta)
        End Select
        Return -1
    End Function
    ''' <summary>
    ''' Returns the 18-digit CodMax as a number: in PRO mode from Main bytes 30 to 47, in NET50 mode
    ''' from the registry slot.
    ''' </summary>
    Public Function getCodMAX(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As UInt64
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return getCodMAX_HASP_PRO(HaspBytes, citireDirecta)
            Case tipuriHASP.server
                Return getCodMAX_HASP_NET50(HaspBytes, Me.getPozitieLicentaInReg_NET50, citireDirecta)
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Returns the earliest expiry among modules 1 to 5 that lies strictly after dataReper, or
    ''' 100000 when none does. It also fills mesajDate with those five dates, one per line. Example:
    ''' dataReper 45000 with dates 44990, 45100, 0, 45200 and 45050 gives 45050.
    ''' </summary>
    Public Function getMinDataExpirareAplicatii(ByVal HaspBytes() As Byte, ByVal dataReper As Integer, ByVal citireDirecta As Boolean,
                                               ByRef mesajDate As String) As Integer
        ' With citireDirecta the Main file is read here once, and the buffer is shared by the five
        ' readers below.
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain
        End If
        Dim dataAM As Integer = getDataExpirareAM_HASP(HaspBytes)
        Dim dataEST As Integer = getDataExpirareESTIMA_HASP(HaspBytes)
        Dim dataDEC As Integer = getDataExpirareDEC_HASP(HaspBytes)
        Dim dataOFE As Integer = getDataExpirareOFE_HASP(HaspBytes)
        Dim dataPM As Integer = getDataExpirarePM_HASP(HaspBytes)
        ' Starts above every 5-digit day number, so this value comes back unchanged only when no
        ' module date lies after dataReper.
        Dim minData As Integer = 100000
        If dataReper < dataAM AndAlso minData > dataAM Then minData = dataAM
        If dataReper < dataEST AndAlso minData > dataEST Then minData = dataEST
        If dataReper < dataDEC AndAlso minData > dataDEC Then minData = dataDEC
        If dataReper < dataOFE AndAlso minData > dataOFE Then minData = dataOFE
        If dataReper < dataPM AndAlso minData > dataPM Then minData = dataPM
        ' Date.FromOADate turns each day number into a date for display; a module without a date,
        ' stored as 0, shows as the OA base date.
        mesajDate = "1: " & Date.FromOADate(dataAM) & vbCrLf & _
                    "2: " & Date.FromOADate(dataEST) & vbCrLf & _
                    "3: " & Date.FromOADate(dataDEC) & vbCrLf & _
                    "4: " & Date.FromOADate(dataOFE) & vbCrLf & _
                    "5: " & Date.FromOADate(dataPM)
        Return minData
    End Function
    ''' <summary>
    ''' Clears every module expiry on the key. PRO zeroes the four 5-byte date groups. NET50 reads
    ''' the slot count from the License header and zeroes the ten 3-byte module dates of each slot.
    ''' Writing stops at the first failure.
    ''' </summary>
    Public Function dezactivareModule_HASP() As Object
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return dezactivareModule_HASP_PRO()
            Case tipuriHASP.server
                ' Passing Nothing with citireDirecta True makes the reader load the License file
                ' itself.
                Dim NrLicente As Integer = getNumarLicente_HASP_NET50(Nothing, GetType(System.Int64), True)
                Dim NrModule As Integer = 10
                Return dezactivareModule_HASP_NET50(NrLicente, NrModule, 0)
        End Select
        Return -1
    End Function

    ''' <summary>
    ''' Rebuilds a big-endian unsigned number from lung bytes starting at poz. For example, bytes 0,
    ''' 175, 200 give 0·65536 + 175·256 + 200 = 45000. A field that the array does not reach gives 0,
    ''' so an empty or one-byte buffer (no key) reads as 0 for every field.
    ''' </summary>
    Private Function getDateHASP(ByVal HaspBytes() As Byte, ByVal poz As Integer, ByVal lung As Integer, _
                                 Optional ByVal returnChar As Boolean = False) As Object
        Dim serie As UInt64 = 0
        Dim obf() As Byte = New Byte(lung - 1) {}
        Dim ss As String = ""

        If HaspBytes.Length < poz + lung Then
            Return 0
        End If
        For i As Integer = poz To poz + lung - 1
            serie += HaspBytes(i) * CULng(Math.Pow(256, (poz + lung - 1) - i))
        Next
        ' Text mode takes the number's decimal digits two at a time as character codes, so
        ' 65666768 becomes "ABCD". This undoes the packing done by setSerie_Alias_Calculator_HASP.
        If returnChar Then
            While serie.ToString.Length > 0
                ss = ss & ChrW(serie.ToString.Substring(0, 2))
                If serie.ToString.Length > 2 Then
                    serie = serie.ToString.Substring(2)
                Else
                    Exit While
                End If
            End While
            Return ss
        End If

        Return serie
    End Function

    ''' <summary>
    ''' Reads bytes as characters, for fields stored as plain ASCII text. With returnChar the text
    ''' is returned; otherwise it is parsed as a number, so "000000000000012345" gives 12345.
    ''' Returns 0 when the buffer is not longer than lung.
    ''' </summary>
    Private Function getDateHASP_necriptate(ByVal HaspBytes() As Byte, ByVal poz As Integer, ByVal lung As Integer, _
                                         Optional ByVal returnChar As Boolean = False) As Object
        Dim serie As String = ""
        Dim obf() As Byte = New Byte(lung - 1) {}

        If HaspBytes.Length - 1 < lung Then
            Return 0
        End If
        For i As Integer = poz To poz + lung - 1
            serie += ChrW(HaspBytes(i))
        Next

        If returnChar Then
            Return serie
        End If
        Return CULng(serie)
    End Function

    ''' <summary>
    ''' Splits a number into lungime big-endian bytes, the inverse of getDateHASP. For 45000 with
    ''' lungime 3, it collects 200, 175, 0 from the low end and reverses them to 0, 175, 200. The
    ''' value must be below 256^lungime; zero gives all-zero bytes.
    ''' </summary>
    Private Function getBytes(ByVal serie As UInt64, ByRef lungime As Integer) As Byte()
        Dim seriefinal(lungime - 1) As Byte
        Dim b(lungime - 1) As Byte
        Dim rest As UInt64
        Dim c As UInt64
        Dim i As Integer = 0
        While serie > 0
            c = Fix(serie / 256)
            rest = serie Mod 256
            b(i) = rest
            serie = c
            i = i + 1
        End While
        For i = lungime - 1 To 0 Step -1
            seriefinal(lungime - 1 - i) = b(i)
        Next
        Return seriefinal
    End Function
    ''' <summary>
    ''' Turns text into exactly lungime ASCII bytes: trimmed, then cut to lungime or padded with
    ''' spaces. "AB" with lungime 5 gives 65, 66, 32, 32, 32. An empty string gives all spaces,
    ''' which is how the resetare* methods blank a file. Characters outside ASCII are encoded as
    ''' '?'.
    ''' </summary>
    Private Function getBytesFromString(ByVal valoare As String, ByRef lungime As Integer) As Byte()
        Dim valoare2 As String = valoare.Trim
        Dim seriefinal(lungime - 1) As Byte
        Dim sirInit As String = "                                                    "   '52
        ' ----------- ajustare sir
        If valoare2.Length > lungime Then
            valoare2 = valoare2.Substring(0, lungime)
        Else
            If valoare2.Length < lungime Then
                While valoare2.Length < lungime
                    valoare2 = valoare2 & sirInit
                End While
                valoare2 = valoare2.Substring(0, lungime)
            End If
        End If

        For i As Integer = 0 To lungime - 1
            seriefinal(i) = System.Text.Encoding.ASCII.GetBytes(valoare2.Substring(i, 1))(0)
        Next

        Return seriefinal
    End Function

    ''' <summary>
    ''' Writes a number as 18 zero-padded ASCII digits, so 12345 becomes "000000000000012345".
    ''' lungime must not exceed 18.
    ''' </summary>
    Private Function getBytesFromNumber(ByVal numar As UInt64, ByRef lungime As Integer) As Byte()
        Dim seriefinal(lungime - 1) As Byte

        For i As Integer = 0 To lungime - 1
            seriefinal(i) = System.Text.Encoding.ASCII.GetBytes(Format(numar, "000000000000000000").ToString.Substring(i, 1))(0)
        Next

        Return seriefinal
    End Function


    ''' <summary>
    ''' Replaces the Main file image. It first blanks the file with spaces over the layout's total
    ''' size, then writes arrBytesMain from offset 0. An undefined mode or a failed blanking returns
    ''' False before anything else is written.
    ''' </summary>
    Public Function suprascriereMemorieMain(ByVal arrBytesMain() As Byte) As Boolean
        Select Case getTipHASP()
            Case tipuriHASP.local
                If Not resetareMain_HASP_PRO() Then Return False
            Case tipuriHASP.server
                If Not resetareMain_HASP_NET50() Then Return False
            Case Else
                Return False

        End Select

        Dim smallFile As HaspFile = hasp.GetFile(HaspFiles.Main)
        smallFile.FilePos = 0
        Dim status As HaspStatus = smallFile.Write(arrBytesMain, 0, arrBytesMain.Length)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
        
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Same two-step sequence for the License file: blank with spaces, then write the new bytes
    ''' from offset 0.
    ''' </summary>
    Public Function suprascriereMemorieLicense(ByVal arrBytesLicense() As Byte) As Boolean
        Select Case getTipHASP()
            Case tipuriHASP.local
                If Not resetareLicense_HASP_PRO() Then Return False
            Case tipuriHASP.server
                If Not resetareLicense_HASP_NET50() Then Return False
            Case Else
                Return False
        End Select

        Dim largeFile As HaspFile = hasp.GetFile(HaspFiles.License)
        largeFile.FilePos = 0
        Dim status As HaspStatus = largeFile.Write(arrBytesLicense, 0, arrBytesLicense.Length)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes the version byte: License byte 1 in PRO mode, byte 0 in NET50 mode.
    ''' </summary>
    Public Function setVersiuneLicenta_HASP(ByVal valoare As UInt64) As Boolean
        Select Case getTipHASP()
            Case tipuriHASP.local
                Return setVersiuneLicenta_HASP_PRO(valoare)
            Case tipuriHASP.server
                Return setVersiuneLicenta_HASP_NET50(valoare)
        End Select
        Return False
    End Function
    ''' <summary>
    ''' Stores valoare as the maintenance date. PRO packs it as the first five digits of the Main
    ''' group at byte 15, followed by 00000, so 45000 becomes 4500000000. NET50 writes module 7 of
    ''' every slot counted in the License header, stopping at the first failed write.
    ''' </summary>
    Public Function setMentenantaImplicitaAn2012_HASP(ByVal valoare As UInt64) As Boolean
        Select Case getTipHASP()
            Case tipuriHASP.local
                Dim dataAnis As Integer = 0
                Dim dataExp As Int64 = CULng(Format(valoare, "00000") & Format(dataAnis, "00000"))
                Return setDataExpirareMENT_App8(dataExp)

            Case tipuriHASP.server
                Dim NrLicente As Integer = getNumarLicente_HASP_NET50(Nothing, GetType(System.Int64), True)
                For i = 1 To NrLicente
                    If Not setDataModul_HASP_NET50(i, 7, valoare) Then Return False
                Next
                Return True
        End Select
        Return False
    End Function

    Public Function getArrBytesMain() As Byte()
        Dim MainBytes() As Byte = readInfoCheieHARD(hasp, HaspFiles.Main)
        ' As in getArrBytesLicense: no key gives an empty buffer, whose fields all read 0.
        If MainBytes Is Nothing Then MainBytes = New Byte() {}

        Return MainBytes
    End Function

    ''' <summary>
    ''' Reads only lung bytes starting at poz, so the field lands at index 0 of the result. Unlike
    ''' getArrBytesMain, it can return Nothing.
    ''' </summary>
    Public Function getArrBytesMain_optimizat(ByVal poz As Integer, ByVal lung As Integer) As Byte()
        Dim MainBytes() As Byte = readInfoCheieHARD_optimizat(hasp, HaspFiles.Main, poz, lung)

        Return MainBytes
    End Function
    ''' <summary>
    ''' No session gives a single zero byte. getDateHASP then returns 0 for every field, and byte 0
    ''' itself reads as 0.
    ''' </summary>
    Public Function getArrBytesLicense() As Byte()
        Dim LicenseBytes() As Byte = readInfoCheieHARD(hasp, HaspFiles.License)
        If LicenseBytes Is Nothing Then
            Dim arrGol(0) As Byte
            arrGol(0) = 0
            LicenseBytes = arrGol
        End If
        Return LicenseBytes
    End Function

   

    ''' <summary>
    ''' Returns the whole file, sized by FileSize. It returns Nothing when there is no key object or
    ''' no session, and also, after a message, when the file cannot be opened or the read fails.
    ''' </summary>
    Private Function readInfoCheieHARD(ByVal cheieHasp As Hasp, ByVal fileId As HaspFiles) As Byte()
        If cheieHasp Is Nothing Then Return Nothing

        If Not cheieHasp.IsLoggedIn Then Return Nothing

        Dim sessionFile As HaspFile = cheieHasp.GetFile(fileId)

        If Not sessionFile.IsLoggedIn Then
            MsgBox("Licenta USB nu poate fi accesata!")
            Return Nothing
        End If

        Dim sessionFileSize As Integer = 0
        Dim status As HaspStatus = sessionFile.FileSize(sessionFileSize)
        Dim FileBytes() As Byte = New Byte(sessionFileSize - 1) {}
        status = sessionFile.Read(FileBytes, 0, FileBytes.Length)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi citita!")
            Return Nothing
        End If
        Return FileBytes
    End Function

    Private Function readInfoCheieHARD_optimizat(ByVal cheieHasp As Hasp, ByVal fileId As HaspFiles, ByVal poz As Integer, ByVal lung As Integer) As Byte()
        If cheieHasp Is Nothing Then Return Nothing

        If Not cheieHasp.IsLoggedIn Then Return Nothing

        Dim sessionFile As HaspFile = cheieHasp.GetFile(fileId)

        If Not sessionFile.IsLoggedIn Then
            MsgBox("Licenta USB nu poate fi accesata!")
            Return Nothing
        End If

        Dim sessionFileSize As Integer = 0
        Dim status As HaspStatus = sessionFile.FileSize(sessionFileSize)
        Dim FileBytes() As Byte = New Byte(lung - 1) {}
        ' The position is set before the read, so only bytes poz to poz + lung - 1 are
        ' transferred.
        sessionFile.FilePos = poz
        status = sessionFile.Read(FileBytes, 0, lung)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi citita!")
            Return Nothing
        End If
        Return FileBytes
    End Function


    ''' <summary>
    ''' Counts, among the computer entries announced by License byte 0, those whose 10-digit serial
    ''' is not all zeros.
    ''' </summary>
    Private Function getNumarSeriiInregistrate(ByVal HaspBytes() As Byte) As Integer
        Dim nrCalc As Integer = getNumarCalculatoare_HASP(HaspBytes, GetType(System.UInt64))
        Dim cont As Integer = 0
        For i = 0 To nrCalc - 1
            If getSerieCalculator_HASP(HaspBytes, i, GetType(System.String), False) <> "0000000000" Then
                cont = cont + 1
            End If
        Next
        Return cont
    End Function
    ''' <summary>
    ''' Matches the given alias, case-insensitively, against each registered computer's 4-character
    ''' alias, read fresh from the License file.
    ''' </summary>
    Private Function aliasCalculatorPrezent(ByVal aliasCalculator As String) As Boolean
        Dim HaspBytes() As Byte = Me.getArrBytesLicense()
        Dim NumarCalculatoare As Integer = getNumarCalculatoare_HASP(HaspBytes, GetType(System.UInt64))

        For i = 0 To NumarCalculatoare - 1
            If getAliasCalculator_HASP(HaspBytes, i, GetType(System.String)).ToString.ToUpper = aliasCalculator.ToUpper Then
                Return True
            End If
        Next
        Return False
    End Function


    Public Function serieCalculatorPrezenta(ByVal serieLogica As UInt64, Optional ByVal cuInregistrare As Boolean = False) As Boolean
        
        Return True
    End Function

    ''' <summary>
    ''' Brings the key's version in line with the local one. When they differ it tries
    ''' updateVersiuneLicentaUSB and, if that writes, re-reads and compares again. Otherwise it
    ''' shows which side is newer and returns False. Once the versions match, a server key in remote
    ''' mode whose working-mode byte is not 37 gets 37 written and every slot disconnected.
    ''' </summary>
    Public Function versiuneCheieCompatibila(ByVal versiuneCheieLocala As String) As Boolean
        Dim arrLicenseBytes() As Byte
        Do
            arrLicenseBytes = Me.getArrBytesLicense()
            If versiuneCheieLocala <> getVersiuneLicenta_HASP(arrLicenseBytes, GetType(System.String)) Then
                If updateVersiuneLicentaUSB(versiuneCheieLocala, arrLicenseBytes) = True Then
                    Continue Do
                End If
                ' The numeric comparison only chooses which of the two warnings is shown; both
                ' paths return False.
                If CLng(versiuneCheieLocala) > getVersiuneLicenta_HASP(arrLicenseBytes, GetType(System.Int64)) Then
                    MessageBox.Show("Licenta USB nu este compatibila cu versiunea pachetului " & _
                            "GarneTo Deviz Profesional ! " & vbCrLf & _
                            "Versiunea aplicatie: " & versiuneCheieLocala & " > Versiunea Licenta USB: " & getVersiuneLicenta_HASP(arrLicenseBytes, GetType(System.String)) _
                            & vbCrLf & "Pana la clarificarea situatiei aplicatia va rula in mod GRATUIT", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                Else
                    MessageBox.Show("Licenta USB nu este compatibila cu versiunea pachetului " & _
                    "GarneTo Deviz Profesional ! Versiunea aplicatie: " & versiuneCheieLocala & " < Versiunea Licenta USB: " & getVersiuneLicenta_HASP(arrLicenseBytes, GetType(System.String)) _
                     & vbCrLf & "Pana la clarificarea situatiei aplicatia va rula in mod GRATUIT", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
            Exit Do
        Loop

        ' Uses the header buffer from the last loop pass. Any failed write returns False, and
        ' earlier writes stay in place.
        If getTipHASP() = tipuriHASP.server AndAlso _modLucru = moduriDeLucru.remote AndAlso getModDeLucru_HASP_NET50(arrLicenseBytes, GetType(System.Int64), False) <> 37 Then
            If Not setModDeLucru_HASP_NET50(37) Then Return False
            Dim NrLicente As Integer = getNumarLicente_HASP_NET50(arrLicenseBytes, GetType(System.Int64))
            For i = 1 To NrLicente
                If Not deconectareUtilizator_HASP_NET50(i) Then Return False
            Next
        End If

        Return True
    End Function
    ''' <summary>
    ''' Handles only the local version "04". When the key's version is lower, it writes 4 and then
    ''' the default maintenance date below. If the maintenance write fails, the previous version is
    ''' written back. True is returned once the version write succeeds, however the maintenance step
    ''' ends; every other case returns False.
    ''' </summary>
    Public Function updateVersiuneLicentaUSB(ByVal versiuneCheieLocala As String, ByVal arrLicenseBytes() As Byte) As Boolean
        Dim VersiuneLicentahasp As Int64
        Dim dataAM_HASP As Int64
        Dim dataInMEMENTANTA As Int32
        Select Case versiuneCheieLocala

         
            Case "04"
                ' de setat versiunea licentei USB din reg pe 04

                VersiuneLicentahasp = getVersiuneLicenta_HASP(arrLicenseBytes, GetType(System.Int64))
                If CLng(versiuneCheieLocala) > VersiuneLicentahasp Then
                    If Not setVersiuneLicenta_HASP(CLng(versiuneCheieLocala)) Then Return False
                    ' OA day number of the fixed date used as the default maintenance expiry.
                    dataInMEMENTANTA = New Date(2012, 12, 31).ToOADate
                    If Not setMentenantaImplicitaAn2012_HASP(dataInMEMENTANTA) Then
                        setVersiuneLicenta_HASP(VersiuneLicentahasp)
                    End If
                    Return True
                Else

                    Return False
                End If

        End Select
        Return False
    End Function
    ''' <summary>
    ''' Probes the key and maps the result to StatutCheieHARD. Without saveStatut, a key already
    ''' recorded as absent is reported as Lipseste without any call to the key. An open, valid
    ''' session is checked through getID_HASP, which returns the session-info status for a String
    ''' type; otherwise a login is attempted. With saveStatut, _HASPprezent records whether the
    ''' result was StatusOk.
    ''' </summary>
    Public Function getStatutCheieHASP(Optional ByVal saveStatut As Boolean = False) As StatutCheieHARD
        Dim valStatus As HaspStatus
        Dim temp As Integer = 0
        If Not saveStatut AndAlso Not _HASPprezent Then
            Return StatutCheieHARD.Lipseste
        End If

        If Me.hasp.IsLoggedIn AndAlso Me.hasp.IsValid Then
            valStatus = getID_HASP(GetType(System.String))


        Else
            valStatus = Me.tryLogin()
        End If
        Select Case valStatus
            Case HaspStatus.StatusOk
                If saveStatut Then
                    _HASPprezent = True
                End If
                Return StatutCheieHARD.Prezent
            Case HaspStatus.HaspNotFound
                If saveStatut Then
                    _HASPprezent = False
                End If
                Return StatutCheieHARD.Lipseste
            Case HaspStatus.InvalidVendorCode
                If saveStatut Then
                    _HASPprezent = False
                End If
                Return StatutCheieHARD.CodInvalid
            Case Else
                If saveStatut Then
                    _HASPprezent = False
                End If
                Return StatutCheieHARD.AltaEroare
        End Select


    End Function
    ''' <summary>
    ''' The logout status is discarded, so the method reports True in every case.
    ''' </summary>
    Public Function tryLogout() As Boolean
        Dim status As HaspStatus = Me.hasp.Logout
        Return True
    End Function
    ''' <summary>
    ''' Opens the session with the vendor code as ASCII bytes and returns the raw status for
    ''' getStatutCheieHASP to classify.
    ''' </summary>
    Private Function tryLogin() As HaspStatus
        Dim cod As String = "<HASP_VENDOR_CODE>"
        Dim status As HaspStatus
        status = hasp.Login(System.Text.Encoding.ASCII.GetBytes(cod))
        Return status
    End Function

    ''' <summary>
    ''' Starts the login on a background thread and returns at once. The outcome reaches
    ''' _statusPornire and _HASPprezent later, through bgwLoginHASP_ProgressChanged. Each call
    ''' assigns a new worker to the WithEvents field, which attaches the handlers to it.
    ''' </summary>
    Public Function tryLogin_BgWorker() As Boolean
        Dim cod As String = "<HASP_VENDOR_CODE>"
        bgwLoginHASP = New BackgroundWorker
        bgwLoginHASP.RunWorkerAsync(cod)
        Return True
    End Function

    Private Sub bgwLoginHASP_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwLoginHASP.DoWork
        Dim valStatus As HaspStatus
        Dim cod As String = e.Argument.ToString
        valStatus = hasp.Login(System.Text.Encoding.ASCII.GetBytes(cod))
        ' BackgroundWorker.ReportProgress throws unless WorkerReportsProgress is True, so the flag
        ' is set just before reporting. The status travels as UserState.
        bgwLoginHASP.WorkerReportsProgress = True
        bgwLoginHASP.ReportProgress(1, valStatus)

    End Sub
    ''' <summary>
    ''' Same mapping as getStatutCheieHASP with saveStatut, except that it also stores the startup
    ''' status. BackgroundWorker raises this event through the synchronization context captured by
    ''' RunWorkerAsync.
    ''' </summary>
    Private Sub bgwLoginHASP_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwLoginHASP.ProgressChanged

        Dim valStatus As HaspStatus = e.UserState
        Select Case valStatus

            Case HaspStatus.StatusOk
                _statusPornire = StatutCheieHARD.Prezent
                _HASPprezent = True
            Case HaspStatus.HaspNotFound
                _statusPornire = StatutCheieHARD.Lipseste
                _HASPprezent = False
            Case HaspStatus.InvalidVendorCode
                _statusPornire = StatutCheieHARD.CodInvalid
                _HASPprezent = False
            Case Else
                _statusPornire = StatutCheieHARD.AltaEroare
                _HASPprezent = False
        End Select
    End Sub
    Private Sub bgwLoginHASP_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwLoginHASP.RunWorkerCompleted

    End Sub

    ''' <summary>
    ''' Serves two purposes. With GetType(String) it returns the HaspStatus of the session-info
    ''' query, not an ID. With any other type it returns the number between &lt;haspid&gt; and
    ''' &lt;/haspid&gt; as Long, or 0 when the query fails; info containing
    ''' &lt;haspid&gt;123456&lt;/haspid&gt; gives 123456.
    ''' </summary>
    Public Function getID_HASP(ByVal tip As Type) As Object
        Dim info As String = Nothing
        Dim status As HaspStatus
        status = hasp.GetSessionInfo(Aladdin.HASP.Hasp.KeyInfo, info)
        Dim s, t As Integer
        Dim Tip1 As String
        If status = HaspStatus.StatusOk Then
            t = info.IndexOf("<haspid>")
            s = info.IndexOf("</haspid>")
            Tip1 = tip.ToString
            If Tip1 = GetType(System.String).ToString Then
                Return status
            Else
                Return CLng(info.Substring(t + "<haspid>".Length, s - t - "<haspid>".Length))
            End If


        Else
            Tip1 = tip.ToString
            If Tip1 = GetType(System.String).ToString Then
                Return status
            Else
                Return 0
            End If


        End If

    End Function

    ''' <summary>
    ''' Decimal text of the key ID, or "0" when the session info cannot be read.
    ''' extrageInformatii_CheieHARD compares this value with the client lists.
    ''' </summary>
    Public Shared Function getID_HASPString() As String
        Return GetInstance.getID_HASP(GetType(System.Int64)).ToString()
    End Function

    ''' <summary>
    ''' PRO License layout: byte 0 holds the computer count, bytes 2 to 26 five 5-byte serials,
    ''' bytes 27 to 46 five 4-byte aliases, and bytes 47 to 50 the 4-byte value read by
    ''' getDataCurenta_HASP.
    ''' </summary>
    Public Function getNumarCalculatoare_HASP(ByVal HaspBytes() As Byte, ByVal tip As System.Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, 0, 1), "0")
        End If
        Return CULng(getDateHASP(HaspBytes, 0, 1))
    End Function
    Private Function getVersiuneLicenta_HASP_PRO(ByVal HaspBytes() As Byte, ByVal tip As System.Type) As Object

        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, 1, 1), "00")
        End If
        Return CULng(getDateHASP(HaspBytes, 1, 1))
    End Function
    Public Function getTipAcces_HASP_PRO(ByVal HaspBytes() As Byte, ByVal tip As Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then

            Return Format(getDateHASP(HaspBytes, 2, 1), "0")
        End If
        Return CULng(getDateHASP(HaspBytes, 2, 1))
    End Function

    Public Function getSerieCalculator_HASP(ByVal HaspBytes() As Byte, ByVal pozCalc As Integer, ByVal tip As Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            ' Entry pozCalc starts at 2 + 5 * pozCalc, so entry 1 occupies bytes 7 to 11. An
            ' all-zero serial reads as "0000000000".
            Return Format(getDateHASP(HaspBytes, 2 + pozCalc * 5, 5), "0000000000")
        End If
        Return CULng(getDateHASP(HaspBytes, 2 + pozCalc * 5, 5))
    End Function

    Public Function getAliasCalculator_HASP(ByVal HaspBytes() As Byte, ByVal pozSerie As Integer, ByVal tip As Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            ' Entry pozSerie starts at 27 + 4 * pozSerie. In text form, the 4-byte number is
            ' unpacked as two-digit character codes.
            Return getDateHASP(HaspBytes, 27 + pozSerie * 4, 4, True)
        End If
        Return CULng(getDateHASP(HaspBytes, 27 + pozSerie * 4, 4))
    End Function

    ''' <summary>
    ''' Scans the five computer entries for this 10-digit serial and returns its alias, or
    ''' "necunoscut" when none matches.
    ''' </summary>
    Public Function getNumeUserConectat(ByVal HaspBytes() As Byte, ByVal SerieCalcConectat As String, Optional ByVal citireDirecta As Boolean = False) As String
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        For i As Integer = 0 To 4
            If getSerieCalculator_HASP(HaspBytes, i, GetType(System.String)) = SerieCalcConectat Then
                Return getAliasCalculator_HASP(HaspBytes, i, GetType(System.String))
            End If
        Next
        Return "necunoscut"
    End Function

    ''' <summary>
    ''' Returns the value stored at License byte 47 divided by 1000. With afisareZile only the whole
    ''' part is kept: 45000500 gives 45000, otherwise 45000.5.
    ''' </summary>
    Public Function getDataCurenta_HASP(ByVal HaspBytes() As Byte, ByVal afisareZile As Boolean, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If afisareZile Then
            Return CULng(Fix(CULng(getDateHASP(HaspBytes, 47, 4)) / 1000))
        End If
        Return CDbl(getDateHASP(HaspBytes, 47, 4)) / 1000
    End Function
    ''' <summary>
    ''' Upper-cased aliases of the first nrCalculataoare entries, for case-insensitive lookups.
    ''' </summary>
    Private Function getArrAlias(ByVal HaspBytes() As Byte, ByVal nrCalculataoare As Integer) As ArrayList
        Dim arra As New ArrayList
        For i = 0 To nrCalculataoare - 1
            arra.Add(getAliasCalculator_HASP(HaspBytes, i, GetType(System.String)).ToString.ToUpper)
        Next
        Return arra
    End Function
    ''' <summary>
    ''' PRO activation rule, shared by the six functions below: 0 when the module's expiry is 0 or
    ''' earlier than today, otherwise 2. An expiry equal to today's day number still counts as
    ''' active.
    ''' </summary>
    Private Function getAntemasuratoareActiv_HASP_PRO(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As Integer = Me.getDataExpirareAM_HASP(HaspBytes)
        If data = 0 Then
            Return 0
        Else
            If data < Fix(Today.ToOADate) Then
                Return 0
            End If
        End If

        Return 2
    End Function
    Private Function getEstimatorActiv_HASP_PRO(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As Integer = Me.getDataExpirareESTIMA_HASP(HaspBytes)
        If data = 0 Then
            Return 0
        Else
            If data < Fix(Today.ToOADate) Then
                Return 0
            End If
        End If

        Return 2

    End Function

    Private Function getDecontActiv_HASP_PRO(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As Integer = Me.getDataExpirareDEC_HASP(HaspBytes)
        If data = 0 Then
            Return 0
        Else
            If data < Fix(Today.ToOADate) Then
                Return 0
            End If
        End If

        Return 2

    End Function
    Private Function getOfertareActiv_HASP_PRO(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As Integer = Me.getDataExpirareOFE_HASP(HaspBytes)
        If data = 0 Then
            Return 0
        Else
            If data < Fix(Today.ToOADate) Then
                Return 0
            End If
        End If

        Return 2

    End Function
    Private Function getProjectManagerActiv_HASP_PRO(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As Integer = Me.getDataExpirarePM_HASP(HaspBytes)
        If data = 0 Then
            Return 0
        Else
            If data < Fix(Today.ToOADate) Then
                Return 0
            End If
        End If

        Return 2

    End Function
    Private Function getComparativActiv_HASP_PRO(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As Integer = Me.getDataExpirareCOMP_HASP(HaspBytes)

        If data = 0 Then
            Return 0
        Else
            If data < Fix(Today.ToOADate) Then
                Return 0
            End If
        End If

        Return 2

    End Function
    Private Function getMentenantaActiv_HASP_PRO(ByRef HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As Integer = Me.getDataExpirareMENT_HASP(HaspBytes)
        If data = 0 Then
            Return 0

        Else
            If data < Fix(Today.ToOADate) Then
                Return 0
            End If
        End If

        Return 2
    End Function
    ''' <summary>
    ''' PRO expiry readers: each 5-byte group holds one number written as ten digits. The first five
    ''' digits are one module's day number and the last five another's. A group value of 4500045100
    ''' gives 45000 for AM and 45100 for ESTIMA. The group at 5 pairs DEC/OFE, the one at 10 pairs
    ''' PM/COMP, and the one at 15 holds MENT in its first five digits.
    ''' </summary>
    Private Function getDataExpirareAM_HASP_PRO(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As String = Format(getDateHASP(HaspBytes, 0, 5), "0000000000")
        data = Format(data, "")
        Return CULng(data.Substring(0, 5))
    End Function
    Private Function getDataExpirareESTIMA_HASP_PRO(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As String = Format(getDateHASP(HaspBytes, 0, 5), "0000000000")
        data = Format(data, "")
        Return CULng(data.Substring(5))
    End Function
    Private Function getDataExpirareDEC_HASP_PRO(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As String = Format(getDateHASP(HaspBytes, 5, 5), "0000000000")
        data = Format(data, "")
        Return CULng(data.Substring(0, 5))
    End Function
    Private Function getDataExpirareOFE_HASP_PRO(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As String = Format(getDateHASP(HaspBytes, 5, 5), "0000000000")
        data = Format(data, "")
        Return CULng(data.Substring(5))
    End Function
    Private Function getDataExpirarePM_HASP_PRO(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As String = Format(getDateHASP(HaspBytes, 10, 5), "0000000000")
        data = Format(data, "")
        Return CULng(data.Substring(0, 5))
    End Function
    Private Function getDataExpirareCOMP_HASP_PRO(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As String = Format(getDateHASP(HaspBytes, 10, 5), "0000000000")
        data = Format(data, "")
        Return CULng(data.Substring(5))
    End Function
    Private Function getDataExpirareMENT_HASP_PRO(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As String = Format(getDateHASP(HaspBytes, 15, 5), "0000000000")
        data = Format(data, "")

        Return CULng(data.Substring(0, 5))
    End Function
    ''' <summary>
    ''' Reads Main bytes 30 to 47 as characters and converts the 18-digit text to UInt64; the buffer
    ''' must reach byte 47.
    ''' </summary>
    Private Function getCodMAX_HASP_PRO(ByVal HaspBytes() As Byte, Optional ByVal citireDirecta As Boolean = False) As UInt64
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim valoare As String = ""
        For i As Integer = 30 To 47
            valoare = valoare & (ChrW(HaspBytes(i)))
        Next
        Return valoare
    End Function

    ''' <summary>
    ''' Writes 64 spaces over the start of the License file; this is the blanking step of
    ''' suprascriereMemorieLicense in PRO mode.
    ''' </summary>
    Public Function resetareLicense_HASP_PRO() As Boolean
        Dim byts() As Byte = getBytesFromString("", _dimensiunTotalaLicense_PRO.Lungime)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = _dimensiunTotalaLicense_PRO.IndexInceput
        Dim status As HaspStatus = Filesmall.Write(byts, 0, _dimensiunTotalaLicense_PRO.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function



    ''' <summary>
    ''' Writes PRO License byte 0, the computer count read by getNumarCalculatoare_HASP.
    ''' </summary>
    Public Function setNumarCalculatoare_HASP(ByVal valoare As UInt64) As Boolean
        ' -------------actualizare poz 0  -- numarul de calculatoare
        Dim bb() As Byte = getBytes(valoare, 1)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = 0
        Dim status As HaspStatus = Filesmall.Write(bb, 0, 1)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    Public Function setVersiuneLicenta_HASP_PRO(ByVal valoare As UInt64) As Boolean
        ' -------------actualizare poz 1  -- versiunea antehasp
        Dim bb() As Byte = getBytes(valoare, 1)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = 1
        Dim status As HaspStatus = Filesmall.Write(bb, 0, 1)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Registers computer entry poz. It writes the serial as 5 bytes at 2 + 5 * poz, then the alias
    ''' packed as a number at 27 + 4 * poz. valoareAlias needs at least four characters. If the
    ''' alias write fails, the serial has already been written.
    ''' </summary>
    Public Function setSerie_Alias_Calculator_HASP(ByVal valoareSerie As UInt64, ByVal valoareAlias As String, ByVal poz As Integer) As Boolean
        Dim bb() As Byte = getBytes(valoareSerie, 5)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = 2 + 5 * poz
        Dim status As HaspStatus = Filesmall.Write(bb, 0, 5)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa (seria) " & status.ToString)
            Return False
        End If

        ' Packing: the ASCII codes of the first four characters are joined as decimal text. "PC01"
        ' gives 80, 67, 48, 49, which becomes 80674849, written as a 4-byte number and unpacked
        ' again by getAliasCalculator_HASP.
        Dim codAlias As String = ""
        For i As Integer = 0 To 3
            codAlias = codAlias & System.Text.Encoding.ASCII.GetBytes(valoareAlias.Substring(i, 1))(0)
        Next
        bb = getBytes(CULng(codAlias), 4)
        Filesmall.FilePos = 27 + poz * 4
        status = Filesmall.Write(bb, 0, 4)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa (alias) " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Frees entry poz. The serial becomes zero, which reads back as "0000000000" and is not
    ''' counted by getNumarSeriiInregistrate. The alias becomes four spaces, packed as 32323232.
    ''' </summary>
    Public Function resetSerie_Alias_Calculator_HASP(ByVal poz As Integer) As Boolean
        Dim bb() As Byte = New Byte() {0, 0, 0, 0, 0}
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = 2 + 5 * poz
        Dim status As HaspStatus = Filesmall.Write(bb, 0, 5)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa (seria) " & status.ToString)
            Return False
        End If

        Dim aliasGol As String = "    "
        Dim codAlias As String = ""
        For i As Integer = 0 To 3
            codAlias = codAlias & System.Text.Encoding.ASCII.GetBytes(aliasGol.Substring(i, 1))(0)
        Next
        bb = getBytes(CULng(codAlias), 4)
        Filesmall.FilePos = 27 + poz * 4
        status = Filesmall.Write(bb, 0, 4)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa (alias) " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes the 4-byte value at License byte 47 that getDataCurenta_HASP reads and divides by
    ''' 1000.
    ''' </summary>
    Public Function setDataCurenta_HASP(ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, 4)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = 47
        Dim status As HaspStatus = Filesmall.Write(bb, 0, 4)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes 48 spaces over the start of the Main file, covering the PRO date groups and CodMax.
    ''' </summary>
    Public Function resetareMain_HASP_PRO() As Boolean
        Dim byts() As Byte = getBytesFromString("", _dimensiunTotalaMain_PRO.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = _dimensiunTotalaMain_PRO.IndexInceput
        Dim status As HaspStatus = Filemain.Write(byts, 0, _dimensiunTotalaMain_PRO.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes the AM/ESTIMA group at Main byte 0. valoare carries both dates as ten digits (for
    ''' example 4500045100), so writing 0 clears both modules.
    ''' </summary>
    Public Function setDataExpirareAM_ESTIMA(ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, 5)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = 0
        Dim status As HaspStatus = Filemain.Write(bb, 0, 5)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same for the DEC/OFE group at Main byte 5.
    ''' </summary>
    Public Function setDataExpirareDEC_OFE(ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, 5)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = 5
        Dim status As HaspStatus = Filemain.Write(bb, 0, 5)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same for the PM/COMP group at Main byte 10.
    ''' </summary>
    Public Function setDataExpirarePM_COMP(ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, 5)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = 10
        Dim status As HaspStatus = Filemain.Write(bb, 0, 5)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes the MENT group at Main byte 15; setMentenantaImplicitaAn2012_HASP puts the date in
    ''' its first five digits.
    ''' </summary>
    Public Function setDataExpirareMENT_App8(ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, 5)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = 15
        Dim status As HaspStatus = Filemain.Write(bb, 0, 5)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes the CodMax as 18 zero-padded ASCII digits at Main byte 30, the text
    ''' getCodMAX_HASP_PRO parses back.
    ''' </summary>
    Public Function setCodMAX(ByVal valoare As UInt64) As Boolean
        Dim bb(17) As Byte
        For i As Integer = 0 To 17
            bb(i) = System.Text.Encoding.ASCII.GetBytes(Format(valoare, "000000000000000000").ToString.Substring(i, 1))(0)
        Next
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = 30
        Dim status As HaspStatus = Filemain.Write(bb, 0, 18)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Zeroes the four PRO date groups in order and stops at the first failed write. After a full
    ''' run, every PRO activation reader returns 0.
    ''' </summary>
    Private Function dezactivareModule_HASP_PRO() As Boolean
        If Not setDataExpirareAM_ESTIMA(0) Then Return False
        If Not setDataExpirareDEC_OFE(0) Then Return False
        If Not setDataExpirarePM_COMP(0) Then Return False
        If Not setDataExpirareMENT_App8(0) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Reads numarLicente * 94 bytes from the start of Main, enough to include slot numarLicente. A
    ''' value of 0 or less reads the whole file.
    ''' </summary>
    Public Function getArrBytesMain_HASP_NET50(ByVal numarLicente As Integer) As Byte()
        Return readInfoCheieHARD_HASP_NET50(hasp, HaspFiles.Main, numarLicente, _dimensiunLicenta_NET50.Lungime)
    End Function

    ''' <summary>
    ''' Reads the 18-byte License header.
    ''' </summary>
    Public Function getArrBytesLicense_HASP_NET50() As Byte()
        Return readInfoCheieHARD_HASP_NET50(hasp, HaspFiles.License, 1, _dimensiunLicense_NET50.Lungime)
    End Function

    ''' <summary>
    ''' Works like readInfoCheieHARD, except that a positive nrLicente sets the read size to
    ''' nrLicente * lungime instead of the file size.
    ''' </summary>
    Private Function readInfoCheieHARD_HASP_NET50(ByVal cheieHasp As Hasp, ByVal fileId As HaspFiles, ByVal nrLicente As Integer, ByVal lungime As Integer) As Byte()
        If cheieHasp Is Nothing Then Return Nothing

        If Not cheieHasp.IsLoggedIn Then Return Nothing

        Dim sessionFile As HaspFile = cheieHasp.GetFile(fileId)

        If Not sessionFile.IsLoggedIn Then
            MsgBox("Licenta USB nu poate fi accesata!")
            Return Nothing
        End If

        Dim sessionFileSize As Integer = 0
        Dim status As HaspStatus
        If nrLicente > 0 Then
            sessionFileSize = nrLicente * lungime
        Else
            status = sessionFile.FileSize(sessionFileSize)
        End If
        Dim FileBytes() As Byte = New Byte(sessionFileSize - 1) {}
        status = sessionFile.Read(FileBytes, 0, FileBytes.Length)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi citita!")
            Return Nothing
        End If
        Return FileBytes
    End Function

    ''' <summary>
    ''' Header getters read their field from the License header at the NET50 offsets. They return
    ''' zero-padded text for GetType(String) and a number otherwise.
    ''' </summary>
    Public Function getVersiuneLicenta_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, _versiuneLicenta_NET50.IndexInceput, _versiuneLicenta_NET50.Lungime), "00")
        End If
        Return CULng(getDateHASP(HaspBytes, _versiuneLicenta_NET50.IndexInceput, _versiuneLicenta_NET50.Lungime))
    End Function

    Public Function getNumarLicente_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, _numarLicente_NET50.IndexInceput, _numarLicente_NET50.Lungime), "00")
        End If
        Return CULng(getDateHASP(HaspBytes, _numarLicente_NET50.IndexInceput, _numarLicente_NET50.Lungime))
    End Function

    Public Function getDataServer_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, _dataServer_NET50.IndexInceput, _dataServer_NET50.Lungime), "000")
        End If
        Return CULng(getDateHASP(HaspBytes, _dataServer_NET50.IndexInceput, _dataServer_NET50.Lungime))
    End Function

    ''' <summary>
    ''' The administrator password is stored as characters, so it is read through
    ''' getDateHASP_necriptate rather than as a big-endian number.
    ''' </summary>
    Public Function getParolaAdministrator_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return getDateHASP_necriptate(HaspBytes, _parolaAdministrator_NET50.IndexInceput, _parolaAdministrator_NET50.Lungime)
        End If
        Return CULng(getDateHASP_necriptate(HaspBytes, _parolaAdministrator_NET50.IndexInceput, _parolaAdministrator_NET50.Lungime))
    End Function

    Public Function getAnConfirmat_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, _anConfirmat_NET50.IndexInceput, _anConfirmat_NET50.Lungime), "0000")
        End If
        Return CULng(getDateHASP(HaspBytes, _anConfirmat_NET50.IndexInceput, _anConfirmat_NET50.Lungime))
    End Function

    Public Function getModDeLucru_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesLicense()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, _modDeLucru_NET50.IndexInceput, _modDeLucru_NET50.Lungime), "00")
        End If
        Return CULng(getDateHASP(HaspBytes, _modDeLucru_NET50.IndexInceput, _modDeLucru_NET50.Lungime))
    End Function

    ''' <summary>
    ''' Slot getters compute the field offset as (nrCrt - 1) * 94 plus its offset in the slot, so
    ''' nrCrt is 1-based. HaspBytes must reach that slot, through getArrBytesMain_HASP_NET50(nrCrt)
    ''' or a full Main read.
    ''' </summary>
    Public Function getNrCrt_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _nrCrt_NET50.IndexInceput, _nrCrt_NET50.Lungime), "0")
        End If
        Return CULng(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _nrCrt_NET50.IndexInceput, _nrCrt_NET50.Lungime))
    End Function

    ''' <summary>
    ''' The name is stored as 20 space-padded ASCII characters; callers trim it before comparing.
    ''' </summary>
    Public Function getNumeLicenta_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return getDateHASP_necriptate(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _numeLicenta_NET50.IndexInceput, _numeLicenta_NET50.Lungime, True)
        End If
        Return CULng(getDateHASP_necriptate(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _numeLicenta_NET50.IndexInceput, _numeLicenta_NET50.Lungime))
    End Function

    Public Function getTipAcces_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _tipAcces_NET50.IndexInceput, _tipAcces_NET50.Lungime), "0")
        End If
        Return CULng(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _tipAcces_NET50.IndexInceput, _tipAcces_NET50.Lungime))
    End Function

    ''' <summary>
    ''' Returns 0 for a slot position of 0 or less, without reading. It also returns 0 for a module
    ''' date of 0 or before today, and 2 otherwise, the same rule as the PRO activation readers.
    ''' </summary>
    Public Function getModul_Activ_HASP_NET50(ByRef HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, ByVal pozitieModul As Integer, Optional ByVal citireDirecta As Boolean = False) As Integer
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Dim data As Integer = 0
        If nrCrt > 0 Then
            data = getDataModul_HASP_NET50(HaspBytes, GetType(System.Int64), nrCrt, pozitieModul)
        End If
        If data = 0 Then
            Return 0
        Else
            If data < Fix(Today.ToOADate) Then
                Return 0
            End If
        End If

        Return 2
    End Function

    ''' <summary>
    ''' Module pozitieModul of slot nrCrt lies at (nrCrt - 1) * 94 + 22 + 3 * (pozitieModul - 1), so
    ''' slot 2, module 4 occupies bytes 125 to 127. A slot number of 0 is read as slot 1.
    ''' </summary>
    Public Function getDataModul_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, ByVal pozitieModul As Integer, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        If nrCrt = 0 Then
            nrCrt = 1
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _dataModul_NET50.IndexInceput + _dataModul_NET50.Lungime * (pozitieModul - 1), _dataModul_NET50.Lungime), "00000")
        End If
        Return CULng(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _dataModul_NET50.IndexInceput + _dataModul_NET50.Lungime * (pozitieModul - 1), _dataModul_NET50.Lungime))
    End Function

    ''' <summary>
    ''' The slot's CodMax is 18 ASCII digits, parsed to UInt64.
    ''' </summary>
    Public Function getCodMAX_HASP_NET50(ByVal HaspBytes() As Byte, ByVal nrCrt As Integer, Optional ByVal citireDirecta As Boolean = False) As UInt64
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        Return CULng(getDateHASP_necriptate(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _codMax_NET50.IndexInceput, _codMax_NET50.Lungime))
    End Function

    ''' <summary>
    ''' The ID has two encodings. Numeric, as written by setIDcalc_HASP_NET50: GetType(String) gives
    ''' ten digits and other types give the number. Raw text, as written by
    ''' setIDcalc_HASP_NET50_remote: selected by GetType(SByte).
    ''' </summary>
    Public Function getIDcalcConectat_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _IDcalc_NET50.IndexInceput, _IDcalc_NET50.Lungime), "0000000000")
        End If
        If tip.ToString = GetType(System.SByte).ToString Then
            Return getDateHASP_necriptate(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _IDcalc_NET50.IndexInceput, _IDcalc_NET50.Lungime, True)
        End If
        Return CULng(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _IDcalc_NET50.IndexInceput, _IDcalc_NET50.Lungime))
    End Function

    ''' <summary>
    ''' The computer name is 10 ASCII characters, space-padded by setNumeCalc_HASP_NET50.
    ''' </summary>
    Public Function getNumeCalculatorConectat_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return getDateHASP_necriptate(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _numeCalc_NET50.IndexInceput, _numeCalc_NET50.Lungime, True)
        End If
        Return CULng(getDateHASP_necriptate(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _numeCalc_NET50.IndexInceput, _numeCalc_NET50.Lungime))
    End Function

    ''' <summary>
    ''' Login timestamp in the dd + oo form built at login, read as a 5-byte number.
    ''' </summary>
    Public Function getDataOraLogin_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _dataOraLogin_NET50.IndexInceput, _dataOraLogin_NET50.Lungime), "00000")
        End If
        Return CULng(getDateHASP(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _dataOraLogin_NET50.IndexInceput, _dataOraLogin_NET50.Lungime))
    End Function

    ''' <summary>
    ''' Always reads HaspBytes(0). With citireDirecta, the method fetches only this one byte of slot
    ''' nrCrt, so it sits at index 0. Without it, the caller's buffer must already start with that
    ''' byte.
    ''' </summary>
    Public Function getInterogarePrezenta_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain_optimizat((nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _interogarePrezenta_NET50.IndexInceput, _interogarePrezenta_NET50.Lungime)
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return Format(getDateHASP(HaspBytes, 0, 1), "0")
        End If
        Return CULng(getDateHASP(HaspBytes, 0, 1))
    End Function

    Public Function getParolaLicenta_HASP_NET50(ByVal HaspBytes() As Byte, ByVal tip As System.Type, ByVal nrCrt As Integer, Optional ByVal citireDirecta As Boolean = False) As Object
        If citireDirecta Then
            HaspBytes = Me.getArrBytesMain()
        End If
        If tip.ToString = GetType(System.String).ToString Then
            Return getDateHASP_necriptate(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _parolaLicenta_NET50.IndexInceput, _parolaLicenta_NET50.Lungime, True)
        End If
        Return CULng(getDateHASP_necriptate(HaspBytes, (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _parolaLicenta_NET50.IndexInceput, _parolaLicenta_NET50.Lungime))
    End Function

    ''' <summary>
    ''' Writes 448 spaces from the start of the License file.
    ''' </summary>
    Public Function resetareLicense_HASP_NET50() As Boolean
        Dim byts() As Byte = getBytesFromString("", _dimensiunTotalaLicense_NET50.Lungime)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = 0
        Dim status As HaspStatus = Filesmall.Write(byts, 0, _dimensiunTotalaLicense_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Header writers store their field in the License header at its layout offset, as big-endian
    ''' bytes or, for text, as space-padded ASCII.
    ''' </summary>
    Public Function setVersiuneLicenta_HASP_NET50(ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, _versiuneLicenta_NET50.Lungime)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = _versiuneLicenta_NET50.IndexInceput
        Dim status As HaspStatus = Filesmall.Write(bb, 0, _versiuneLicenta_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    Public Function setNumarLicente_HASP_NET50(ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, _numarLicente_NET50.Lungime)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = _numarLicente_NET50.IndexInceput
        Dim status As HaspStatus = Filesmall.Write(bb, 0, _numarLicente_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The text is trimmed, then padded or cut to 10 characters.
    ''' </summary>
    Public Function setParolaAdministrare_HASP_NET50(ByVal passAdministrator As String) As Boolean
        Dim bb() As Byte = getBytesFromString(passAdministrator, _parolaAdministrator_NET50.Lungime)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = _parolaAdministrator_NET50.IndexInceput
        Dim status As HaspStatus = Filesmall.Write(bb, 0, _parolaAdministrator_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    Public Function setAnConfirmare_HASP_NET50(ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, _anConfirmat_NET50.Lungime)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = _anConfirmat_NET50.IndexInceput
        Dim status As HaspStatus = Filesmall.Write(bb, 0, _anConfirmat_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' versiuneCheieCompatibila writes 37 here for remote mode.
    ''' </summary>
    Public Function setModDeLucru_HASP_NET50(ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, _modDeLucru_NET50.Lungime)
        Dim Filesmall As HaspFile = hasp.GetFile(HaspFiles.License)
        Filesmall.FilePos = _modDeLucru_NET50.IndexInceput
        Dim status As HaspStatus = Filesmall.Write(bb, 0, _modDeLucru_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes 3584 spaces from the start of Main, blanking the slot area before a new image is
    ''' written.
    ''' </summary>
    Public Function resetareMain_HASP_NET50() As Boolean
        Dim byts() As Byte = getBytesFromString("", _dimensiunTotalaMain_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = _dimensiunTotalaMain_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(byts, 0, _dimensiunTotalaMain_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Slot writers store one field of slot nrCrt at (nrCrt - 1) * 94 plus the field offset. On a
    ''' failed write they show a message and return False.
    ''' </summary>
    Public Function setNrCrt_HASP_NET50(ByVal nrCrt As Integer, ByVal valoare As UInt64) As Boolean
        Dim bb() As Byte = getBytes(valoare, _nrCrt_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _nrCrt_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _nrCrt_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    Public Function setNumeLicenta_HASP_NET50(ByVal nrCrt As Integer, ByVal numeLicenta As String) As Boolean
        Dim bb() As Byte = getBytesFromString(numeLicenta, _numeLicenta_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _numeLicenta_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _numeLicenta_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Maps the access name to the stored code: "full" 2, "abonament" 1, "read only" 0. Any other
    ''' text, including a different letter case, also stores 0, which getTipLicenta_HASP reads as
    ''' doarcitire.
    ''' </summary>
    Public Function setTipAcces_HASP_NET50(ByVal nrCrt As Integer, ByVal TipAcces As String) As Boolean
        Dim valoare As Integer = 0
        Select Case TipAcces
            Case "full"
                valoare = 2
            Case "abonament"
                valoare = 1
            Case "read only"
                valoare = 0
        End Select
        Dim bb() As Byte = getBytes(valoare, _tipAcces_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _tipAcces_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _tipAcces_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    Public Function setDataModul_HASP_NET50(ByVal nrCrt As Integer, ByVal pozitieModul As Integer, ByVal dataModul As Integer) As Boolean
        Dim bb() As Byte = getBytes(dataModul, _dataModul_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        ' Module dates are 3 bytes each from slot offset 22, so the value must be below 256^3 =
        ' 16777216.
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _dataModul_NET50.IndexInceput + _dataModul_NET50.Lungime * (pozitieModul - 1)
        Dim status As HaspStatus = Filemain.Write(bb, 0, _dataModul_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Stored as 18 zero-padded ASCII digits, the text form getCodMAX_HASP_NET50 parses.
    ''' </summary>
    Public Function setCodMAX_HASP_NET50(ByVal nrCrt As Integer, ByVal codMAX As UInt64) As Boolean
        Dim bb() As Byte = getBytesFromNumber(codMAX, _codMax_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _codMax_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _codMax_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Numeric ID stored in 5 bytes, so it must be below 256^5. An ID of 0 marks the slot as free
    ''' for validarePozitieLicentaInReg.
    ''' </summary>
    Public Function setIDcalc_HASP_NET50(ByVal nrCrt As Integer, ByVal IDcalc As UInt64) As Boolean
        Dim bb() As Byte = getBytes(IDcalc, _IDcalc_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _IDcalc_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _IDcalc_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Text ID for remote mode, cut or padded to 5 characters.
    ''' </summary>
    Public Function setIDcalc_HASP_NET50_remote(ByVal nrCrt As Integer, ByVal IDcalc As String) As Boolean
        Dim bb() As Byte = getBytesFromString(IDcalc, _IDcalc_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _IDcalc_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _IDcalc_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Computer name cut or padded to 10 characters; an empty name stores ten spaces.
    ''' </summary>
    Public Function setNumeCalc_HASP_NET50(ByVal nrCrt As Integer, ByVal numeCalc As String) As Boolean
        Dim bb() As Byte = getBytesFromString(numeCalc, _numeCalc_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _numeCalc_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _numeCalc_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' 5-byte field. The 10-digit dd + oo timestamp stays below 256^5, since 9999999999 &lt;
    ''' 1099511627776.
    ''' </summary>
    Public Function setDataOraLogin_HASP_NET50(ByVal nrCrt As Integer, ByVal dataOraLogin As Long) As Boolean
        Dim bb() As Byte = getBytes(dataOraLogin, _dataOraLogin_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _dataOraLogin_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _dataOraLogin_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Values other than 0 and 1 are stored as 0.
    ''' </summary>
    Public Function setInterogarePrezenta_HASP_NET50(ByVal nrCrt As Integer, ByVal valoare As Integer) As Boolean
        If valoare <> 0 AndAlso valoare <> 1 Then
            valoare = 0
        End If
        Dim bb() As Byte = getBytes(valoare, _interogarePrezenta_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _interogarePrezenta_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _interogarePrezenta_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Password text cut or padded to 3 characters.
    ''' </summary>
    Public Function setParolaLicenta_HASP_NET50(ByVal nrCrt As Integer, ByVal passLicenta As String) As Boolean
        Dim bb() As Byte = getBytesFromString(passLicenta, _parolaLicenta_NET50.Lungime)
        Dim Filemain As HaspFile = hasp.GetFile(HaspFiles.Main)
        Filemain.FilePos = (nrCrt - 1) * _dimensiunLicenta_NET50.Lungime + _parolaLicenta_NET50.IndexInceput
        Dim status As HaspStatus = Filemain.Write(bb, 0, _parolaLicenta_NET50.Lungime)

        If status <> HaspStatus.StatusOk Then
            MsgBox("Licenta USB nu poate fi scrisa " & status.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes valoare into modules 1 to NrModule of slots 1 to NrLicente, stopping at the first
    ''' failed write.
    ''' </summary>
    Private Function dezactivareModule_HASP_NET50(ByVal NrLicente As Integer, ByVal NrModule As Integer, ByVal valoare As Integer) As Boolean
        For i As Integer = 1 To NrLicente
            For j As Integer = 1 To NrModule
                If Not setDataModul_HASP_NET50(i, j, valoare) Then Return False
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Marks slot nrCrt as used by a computer. It writes the ID, the computer name, a dd + oo login
    ''' timestamp and a presence flag of 0.
    ''' </summary>
    Public Function conectareUtilizator_HASP_NET50(ByVal nrCrt As Integer, ByVal IDcal As Object, ByVal numeCalc As String) As Boolean
        Dim dataOraLogin As Int64 = 0
        Dim dd As String = Format(Fix(Now.ToOADate), "00000")
        Dim oo As String = Format((CDec(Now.ToOADate) - CDec(Fix(Now.ToOADate))) * 100000, "00000")
        dataOraLogin = dd & oo

        ' Outside remote mode the ID is converted with CLng and stored as a number; remote mode
        ' below stores it as text. AndAlso stops at the first failed write and returns False,
        ' leaving the earlier writes in place.
        If getModDeLucru() <> moduriDeLucru.remote Then
            If setIDcalc_HASP_NET50(nrCrt, CLng(IDcal)) AndAlso setNumeCalc_HASP_NET50(nrCrt, numeCalc) _
                AndAlso setDataOraLogin_HASP_NET50(nrCrt, dataOraLogin) AndAlso setInterogarePrezenta_HASP_NET50(nrCrt, 0) Then
                Return True
            End If
            Return False
        End If

        If setIDcalc_HASP_NET50_remote(nrCrt, IDcal.ToString) AndAlso setNumeCalc_HASP_NET50(nrCrt, numeCalc) _
            AndAlso setDataOraLogin_HASP_NET50(nrCrt, dataOraLogin) AndAlso setInterogarePrezenta_HASP_NET50(nrCrt, 0) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Frees slot nrCrt by writing ID 0, a blank name and timestamp 0. The zero ID is the free-slot
    ''' value validarePozitieLicentaInReg accepts.
    ''' </summary>
    Public Function deconectareUtilizator_HASP_NET50(ByVal nrCrt As Integer) As Boolean
        If setIDcalc_HASP_NET50(nrCrt, 0) AndAlso setNumeCalc_HASP_NET50(nrCrt, "") AndAlso setDataOraLogin_HASP_NET50(nrCrt, 0) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Registry helper: Nothing or DBNull becomes an empty string, and any other value its
    ''' ToString.
    ''' </summary>
    Public Shared Function getStringValue(ByVal expression As Object) As String
        Return getStringValue(expression, String.Empty)
    End Function

    Private Shared Function getStringValue(ByVal expression As Object, ByVal defaultReturnValue As String) As String
        If IsNothing(expression) OrElse IsDBNull(expression) Then
            Return defaultReturnValue
        End If
        Return expression.ToString
    End Function

    Public Shared Function getIntegerValue(ByVal expression As Object) As Integer
        Return getIntegerValue(expression, 0)
    End Function

    ''' <summary>
    ''' Returns defaultReturnValue unless the value is numeric; a numeric text such as "7" becomes
    ''' 7.
    ''' </summary>
    Public Shared Function getIntegerValue(ByVal expression As Object, ByVal defaultReturnValue As Integer) As Integer
        If Not IsDBNull(expression) AndAlso expression IsNot Nothing AndAlso IsNumeric(expression) Then
            Return CInt(expression)
        End If
        Return defaultReturnValue
    End Function

    Public Shared Function getLongValue(ByVal expression As Object) As Long
        Return getLongValue(expression, 0L)
    End Function

    ''' <summary>
    ''' Long counterpart of getIntegerValue. A numeric value too large for Long makes CLng overflow,
    ''' and the Catch then returns defaultReturnValue.
    ''' </summary>
    Public Shared Function getLongValue(ByVal expression As Object, ByVal defaultReturnValue As Long) As Long
        Try
            If IsNothing(expression) OrElse IsDBNull(expression) OrElse Not IsNumeric(expression) Then
                Return defaultReturnValue
            End If
            Return CLng(expression)
        Catch ex As Exception
            Return defaultReturnValue
        End Try
    End Function

End Class
