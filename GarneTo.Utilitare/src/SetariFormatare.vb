''' <summary>
''' The application's display and editing options: colours, decimals, the table font, how a
''' manual price sets its date and supplier, the start window and the other switches of the
''' options dialog. IncarcaSetariFormatareDinRegistri reads them from the user's registry under
''' "\OptiuniAplicatie", SalveazaSetariFormatareInRegistri writes them back; a value never saved
''' gives its default.
''' </summary>
Public Class SetariFormatare

    ''' <summary>
    ''' Every setting is a named value under this path, read and written through regKey_DevizD_Value
    ''' by citeste and scrie.
    ''' </summary>
    Private Const _caleRegistru As String = "\OptiuniAplicatie"
    ''' <summary>
    ''' A separate key for the automatic recalculation switches, holding one Boolean per
    ''' Enum_CalculAutomatInvestitie member, under the member's name.
    ''' </summary>
    Private Const _caleRegistruCalculAutomat As String = "\OptiuniAplicatie\CalculAutomatInvestitie"

    ''' <summary>
    ''' How the date of a manually set price is chosen. The options dialog lists the values 0 to
    ''' 2 by name; 2 is the date given in the settings (PretManual_DataPret). The editors name the
    ''' same three values in their own words.
    ''' </summary>
    Public Enum TipSetarePret
        ''' <summary>
        ''' Only the number is stored (CInt on save, CType on load), so any alias saves the same
        ''' value as its base name.
        ''' </summary>
        Azi = 0
        Data_de_actualizare = 1
        Data_specificata = 2
        ''' <summary>
        ''' The aliases share their base's value, so a test such as PretManual_tipSetDataPret =
        ''' TipSetarePret.Fix is True exactly when the value is Azi.
        ''' </summary>
        AziData = Azi
        DataCurenta = Azi
        Fix = Azi
        PretZilnic = Azi
        obPretCurent = Azi
        DataDeActualizare = Data_de_actualizare
        DataUltimAnexa = Data_de_actualizare
        MaxDataDevizCurent = Data_de_actualizare
        Max_Date_Devize = Data_de_actualizare
        DataDeviz = Data_de_actualizare
        obPretMaxDataDecont = Data_de_actualizare
        CopiazaDataPretManual = Data_de_actualizare
        PretCustom = Data_de_actualizare
        dataPretManual = Data_de_actualizare
        DinPretul_Meu = Data_de_actualizare
        DataSpecifica = Data_specificata
        dataSpecificata = Data_specificata
        DataFixa = Data_specificata
        PretFix = Data_specificata
        Manual = Data_specificata
        Valoare = Data_specificata
        AfisareManuala = Data_specificata
        DinSetari = Data_specificata
        ''' <summary>
        ''' Leaves the date unchanged; the dialog does not offer it.
        ''' </summary>
        Neschimbata = 3
    End Enum

    ''' <summary>
    ''' The order of the options dialog's list: 0 keeps the generic articles, 1 asks, 2 deletes.
    ''' </summary>
    Public Enum tip_StergereArticoleGenericeDinDeviz
        ''' <summary>
        ''' Saved as its integer and read back with CType, which takes any stored integer without
        ''' checking that it is 0, 1 or 2.
        ''' </summary>
        Nu = 0
        DaMaiIntreaba = 1
        Da = 2
    End Enum

    ''' <summary>
    ''' The actions after which an investment is recalculated by itself. CalculAutomatInvestitieActivat
    ''' is the general switch.
    ''' </summary>
    Public Enum Enum_CalculAutomatInvestitie
        ''' <summary>
        ''' The member names are the keys of dtCalculAutomatInvestitie's rows and the value names
        ''' under _caleRegistruCalculAutomat. Renaming a member therefore changes its key, and a
        ''' value saved under the old name is no longer found.
        ''' </summary>
        CalculAutomatInvestitieActivat = 0
        CalculareInvestitie = 1
        Deviz_Intocmai_Cu_SubStructuri = 2
        Decont_Obiect_Deviz_La_Schimbare_SP = 3
        ListaEchipamente = 4
        SchimbareRecapitulatie = 5
        IE_Spor_Consum = 6
    End Enum

#Region "Culori"
    ''' <summary>
    ''' These three start values are written again as the defaults of
    ''' IncarcaSetariFormatareDinRegistri, so a change must be made in both places.
    ''' </summary>
    Public Shared CuloareFundalFereastraAplicatie As Color = Color.FromArgb(-2236963)
    Public Shared CuloareFundalTabeleReadOnly As Color = Color.FromArgb(-855310)
    Public Shared CuloareFundalTabeleEditabil As Color = Color.FromArgb(-1509121)

    ''' <summary>
    ''' The _Default colours are both the start values below and the fallbacks when the registry has
    ''' no value.
    ''' </summary>
    Public Shared ReadOnly CuloarePretNou_Default As Color = Color.LightGreen
    Public Shared ReadOnly CuloarePretManual_Default As Color = Color.Yellow
    Public Shared ReadOnly CuloarePretBazaPret_Default As Color = Color.White
    Public Shared ReadOnly CuloarePretReferinta_Default As Color = Color.LightBlue
    Public Shared ReadOnly CuloarePretOferta_Default As Color = Color.LightSalmon
    Public Shared ReadOnly CuloarePretImport_Default As Color = Color.Plum

    Public Shared CuloarePretNou As Color = CuloarePretNou_Default
    Public Shared CuloarePretManual As Color = CuloarePretManual_Default
    Public Shared CuloarePretBazaPret As Color = CuloarePretBazaPret_Default
    Public Shared CuloarePretReferinta As Color = CuloarePretReferinta_Default
    Public Shared CuloarePretOferta As Color = CuloarePretOferta_Default
    Public Shared CuloarePretImport As Color = CuloarePretImport_Default
#End Region

#Region "Zecimale si font"
    ''' <summary>
    ''' The same numbers are the defaults in IncarcaSetariFormatareDinRegistri.
    ''' </summary>
    Public Shared NumarZecimaleCantitate As Integer = 3
    Public Shared NumarZecimalePretUnitar As Integer = 2
    Public Shared NumarZecimalePretTotal As Integer = 2
    Public Shared NumarZecimaleCursEuro As Integer = 4

    Public Shared FontTabele As Font = New Font("Microsoft Sans Serif", 8.25F)
#End Region

#Region "Pret manual"
    ''' <summary>
    ''' Two parallel sets follow, one for prices in general and one for equipment, each a pair of
    ''' switches with the supplier, the date rule and the fixed date they use.
    ''' </summary>
    Public Shared PretManual_ModificareFurnizor As Boolean = False
    Public Shared PretManual_Furnizor As String = ""
    Public Shared PretManual_ModificareDataPret As Boolean = True
    Public Shared PretManual_tipSetDataPret As TipSetarePret = TipSetarePret.Azi
    ''' <summary>
    ''' Today is taken when the class is first used. It is saved as yyyy-MM-dd, and a missing or
    ''' unreadable saved date gives the day of loading.
    ''' </summary>
    Public Shared PretManual_DataPret As Date = Today

    Public Shared PretManual_ModificareFurnizorEchipamente As Boolean = False
    Public Shared PretManual_FurnizorEchipamente As String = ""
    Public Shared PretManual_ModificareDataPretEchipamente As Boolean = True
    Public Shared PretManual_tipSetDataPretEchipamente As TipSetarePret = TipSetarePret.Azi
    Public Shared PretManual_DataPretEchipamente As Date = Today
#End Region

#Region "Diverse"
    Public Shared Fereastra_Initiala As TipuriFerestreInitiale = TipuriFerestreInitiale.Nimic
    Public Shared Mesaje_de_avertizare_inactive As Boolean = False
    Public Shared CereConfirmareInchidereAplicatie As Boolean = True
    Public Shared EliberareProgramInchidereAplicate_DePeLicentaServer As Boolean = False
    Public Shared CodResurse As Boolean = False
    Public Shared PermiteSimboluriAlfanumerice As Boolean = False
    Public Shared NrMinuteSaveAutomatDeviz As Integer = 0
    Public Shared IntervalAdaugareExpertMilisecunde As Integer = 1000
    ''' <summary>
    ''' -1 keeps every undo point, 0 keeps none.
    ''' </summary>
    Public Shared NrPuncteUndoSalvate As Integer = 100
    Public Shared NrCopiiDevizPastrateInIstoric As Integer = 5
    Public Shared AddArt_BufferPermanent As Boolean = False
    Public Shared AddArt_Provenienta_Art_NC As Boolean = False
    ''' <summary>
    ''' Default 1, so generic articles are asked about before being deleted.
    ''' </summary>
    Public Shared StergereArticoleGenericeDinDeviz As tip_StergereArticoleGenericeDinDeviz = tip_StergereArticoleGenericeDinDeviz.DaMaiIntreaba
    Public Shared Afiseaza_WBS As Boolean = False
    Public Shared AfiseazaStruturaCompletaInvestitieContractata As Boolean = False
    ''' <summary>
    ''' Used as both the width and the height of the tool strips' image size.
    ''' </summary>
    Public Shared InaltimeButonBara As Integer = 32
    Public Shared AfiseazaTextButonBara As Boolean = True
    ''' <summary>
    ''' These four switches and _dbConnectionTimeout are read by IncarcaSetariFormatareDinRegistri,
    ''' but SalveazaSetariFormatareInRegistri writes none of them.
    ''' </summary>
    Public Shared ActiveazaISDP2010 As Boolean = True
    Public Shared Activeaza_Baza_Pret_vechi As Boolean = False
    Public Shared Activeaza_Alfa_Baza_Pret_2012 As Boolean = True
    Public Shared AfisareMesajeTimpi As Boolean = False

    ''' <summary>
    ''' The ACAD import reads these values itself under the names cadNrZecimale,
    ''' cadInsertUltimOperator, cadSelectEntitateUnClick and tipFormatareACAD. numarZecimaleACAD is
    ''' the list position, one less than the number of decimals.
    ''' </summary>
    Public Shared numarZecimaleACAD As Integer = 1
    Public Shared insertUltimOperatorAcad As Boolean = True
    Public Shared SelectAcadEntitateUnClick As Boolean = False
    Public Shared tipFormatareACAD As String = "Normal"

    ''' <summary>
    ''' Exposed only through DbConnectionTimeout, so code outside changes it only by loading the
    ''' registry value of that name (default 15).
    ''' </summary>
    Private Shared _dbConnectionTimeout As Integer = 15
    Public Shared Function DbConnectionTimeout() As Integer
        Return _dbConnectionTimeout
    End Function
#End Region

#Region "Calcul automat investitie"
    ''' <summary>
    ''' Built on first use and kept for the life of the process, so the options dialog and
    ''' CalculAutomatInvestitie work on the same rows.
    ''' </summary>
    Private Shared _dtCalculAutomatInvestitie As dsDeviz.SelectareCalculAutomatDataTable

    ''' <summary>
    ''' One row per Enum_CalculAutomatInvestitie member, keyed by the member's name; the options
    ''' dialog binds its grid to it.
    ''' </summary>
    Public Shared ReadOnly Property dtCalculAutomatInvestitie() As dsDeviz.SelectareCalculAutomatDataTable
        Get
            ' The first access creates every row switched on. Later accesses return the same
            ' table, so edits made through its binding are what CalculAutomatInvestitie reads.
            If _dtCalculAutomatInvestitie Is Nothing Then
                _dtCalculAutomatInvestitie = New dsDeviz.SelectareCalculAutomatDataTable
                ' GetValues yields the members in ascending value order. The key is the name, and
                ' the display text replaces underscores with spaces, so
                ' Deviz_Intocmai_Cu_SubStructuri shows as "Deviz Intocmai Cu SubStructuri".
                For Each actiune As Enum_CalculAutomatInvestitie In [Enum].GetValues(GetType(Enum_CalculAutomatInvestitie))
                    _dtCalculAutomatInvestitie.AddSelectareCalculAutomatRow(actiune.ToString, actiune.ToString.Replace("_", " "), True)
                Next
            End If
            Return _dtCalculAutomatInvestitie
        End Get
    End Property

    ''' <summary>
    ''' Whether the investment is recalculated after the given action. Every action needs the
    ''' general switch as well; without an argument only the general switch is read.
    ''' </summary>
    Public Shared ReadOnly Property CalculAutomatInvestitie(Optional ByVal actiune As Enum_CalculAutomatInvestitie = Enum_CalculAutomatInvestitie.CalculAutomatInvestitieActivat) As Boolean
        Get
            ' Every member has a row from the table's construction, so both look-ups find one.
            Dim general As dsDeviz.SelectareCalculAutomatRow = dtCalculAutomatInvestitie.FindByActiuneEnum(Enum_CalculAutomatInvestitie.CalculAutomatInvestitieActivat.ToString)
            Dim rand As dsDeviz.SelectareCalculAutomatRow = dtCalculAutomatInvestitie.FindByActiuneEnum(actiune.ToString)
            ' With the general switch on and ListaEchipamente off, ListaEchipamente gives False.
            ' With the general switch off, every action gives False. The default argument reads
            ' the general row twice, so it returns that switch alone.
            Return general.CalculAutomat AndAlso rand.CalculAutomat
        End Get
    End Property
#End Region

#Region "Registri"
    ''' <summary>
    ''' The stored value, or Nothing when the key or the value is missing.
    ''' </summary>
    Private Shared Function citeste(ByVal cale As String, ByVal nume As String) As Object
        ' Besides Nothing, the two marker strings of clsFormatareCheckBox also count as no value.
        ' A stored number is never equal to them.
        Dim valoare As Object = FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(cale, nume)
        If valoare Is Nothing OrElse valoare.Equals(FormatareControale.clsFormatareCheckBox.noValueString) _
           OrElse valoare.Equals(FormatareControale.clsFormatareCheckBox.noRegistryString) Then
            Return Nothing
        End If
        Return valoare
    End Function

    Private Shared Function citesteBool(ByVal nume As String, ByVal implicit As Boolean) As Boolean
        Dim valoare As Object = citeste(_caleRegistru, nume)
        ' Unlike the other readers, a missing value returns the default here without calling
        ' getBoolValue.
        If valoare Is Nothing Then Return implicit
        Return Optim.getBoolValue(valoare, implicit)
    End Function

    Private Shared Function citesteInt(ByVal nume As String, ByVal implicit As Integer) As Integer
        Return Optim.getIntegerValue(citeste(_caleRegistru, nume), implicit)
    End Function

    Private Shared Function citesteText(ByVal nume As String, ByVal implicit As String) As String
        Return Optim.getStringValue(citeste(_caleRegistru, nume), implicit)
    End Function

    Private Shared Function citesteCuloare(ByVal nume As String, ByVal implicit As Color) As Color
        ' Colours are stored as ARGB integers (ToArgb in the save method), and the default goes in
        ' the same form. The result is never a named colour, so
        ' Color.FromArgb(Color.Yellow.ToArgb) compares unequal to Color.Yellow even though it
        ' looks the same.
        Return Color.FromArgb(Optim.getIntegerValue(citeste(_caleRegistru, nume), implicit.ToArgb))
    End Function

    Private Shared Function citesteData(ByVal nume As String, ByVal implicit As Date) As Date
        Dim rez As Date
        ' Only the exact yyyy-MM-dd text in the invariant culture is accepted, the form the save
        ' method writes. An empty or differently written value gives the default.
        If Date.TryParseExact(citesteText(nume, ""), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, rez) Then
            Return rez
        End If
        Return implicit
    End Function

    Private Shared Function citesteFont(ByVal nume As String, ByVal implicit As Font) As Font
        ' The font text is what the Font converter's ConvertToInvariantString wrote. Empty means
        ' never saved, and text the converter rejects is ignored in favour of the default.
        Dim text As String = citesteText(nume, "")
        If text <> "" Then
            Try
                Return CType(System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertFromInvariantString(text), Font)
            Catch ex As Exception
            End Try
        End If
        Return implicit
    End Function

    Private Shared Sub scrie(ByVal nume As String, ByVal valoare As Object)
        ' Writes only under _caleRegistru; the recalculation switches are written under their own
        ' key in the save method's last loop.
        FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_caleRegistru, nume) = valoare
    End Sub

    ''' <summary>
    ''' Each call replaces every shared field below with its stored value or its default, so calling
    ''' it again reloads them all. It also creates dtCalculAutomatInvestitie if nothing has used it
    ''' yet.
    ''' </summary>
    Public Shared Sub IncarcaSetariFormatareDinRegistri()
        CuloareFundalFereastraAplicatie = citesteCuloare("CuloareFundalFereastraAplicatie", Color.FromArgb(-2236963))
        CuloareFundalTabeleReadOnly = citesteCuloare("CuloareFundalTabeleReadOnly", Color.FromArgb(-855310))
        CuloareFundalTabeleEditabil = citesteCuloare("CuloareFundalTabeleEditabil", Color.FromArgb(-1509121))
        CuloarePretNou = citesteCuloare("CuloarePretNou", CuloarePretNou_Default)
        CuloarePretManual = citesteCuloare("CuloarePretManual", CuloarePretManual_Default)
        CuloarePretBazaPret = citesteCuloare("CuloarePretBazaPret", CuloarePretBazaPret_Default)
        CuloarePretReferinta = citesteCuloare("CuloarePretReferinta", CuloarePretReferinta_Default)
        CuloarePretOferta = citesteCuloare("CuloarePretOferta", CuloarePretOferta_Default)
        CuloarePretImport = citesteCuloare("CuloarePretImport", CuloarePretImport_Default)

        NumarZecimaleCantitate = citesteInt("NumarZecimaleCantitate", 3)
        NumarZecimalePretUnitar = citesteInt("NumarZecimalePretUnitar", 2)
        NumarZecimalePretTotal = citesteInt("NumarZecimalePretTotal", 2)
        NumarZecimaleCursEuro = citesteInt("NumarZecimaleCursEuro", 4)
        FontTabele = citesteFont("FontTabele", New Font("Microsoft Sans Serif", 8.25F))

        PretManual_ModificareFurnizor = citesteBool("PretManual_ModificareFurnizor", False)
        PretManual_Furnizor = citesteText("PretManual_Furnizor", "")
        PretManual_ModificareDataPret = citesteBool("PretManual_ModificareDataPret", True)
        ' The default goes in as 0 (Azi), and the stored integer is cast without a range check.
        PretManual_tipSetDataPret = CType(citesteInt("PretManual_tipSetDataPret", TipSetarePret.Azi), TipSetarePret)
        PretManual_DataPret = citesteData("PretManual_DataPret", Today)
        PretManual_ModificareFurnizorEchipamente = citesteBool("PretManual_ModificareFurnizorEchipamente", False)
        PretManual_FurnizorEchipamente = citesteText("PretManual_FurnizorEchipamente", "")
        PretManual_ModificareDataPretEchipamente = citesteBool("PretManual_ModificareDataPretEchipamente", True)
        PretManual_tipSetDataPretEchipamente = CType(citesteInt("PretManual_tipSetDataPretEchipamente", TipSetarePret.Azi), TipSetarePret)
        PretManual_DataPretEchipamente = citesteData("PretManual_DataPretEchipamente", Today)

        Fereastra_Initiala = CType(citesteInt("Fereastra_Initiala", TipuriFerestreInitiale.Nimic), TipuriFerestreInitiale)
        Mesaje_de_avertizare_inactive = citesteBool("Mesaje_de_avertizare_inactive", False)
        CereConfirmareInchidereAplicatie = citesteBool("CereConfirmareInchidereAplicatie", True)
        EliberareProgramInchidereAplicate_DePeLicentaServer = citesteBool("EliberareProgramInchidereAplicate_DePeLicentaServer", False)
        CodResurse = citesteBool("CodResurse", False)
        PermiteSimboluriAlfanumerice = citesteBool("PermiteSimboluriAlfanumerice", False)
        NrMinuteSaveAutomatDeviz = citesteInt("NrMinuteSaveAutomatDeviz", 0)
        IntervalAdaugareExpertMilisecunde = citesteInt("IntervalAdaugareExpertMilisecunde", 1000)
        NrPuncteUndoSalvate = citesteInt("NrPuncteUndoSalvate", 100)
        NrCopiiDevizPastrateInIstoric = citesteInt("NrCopiiDevizPastrateInIstoric", 5)
        AddArt_BufferPermanent = citesteBool("AddArt_BufferPermanent", False)
        AddArt_Provenienta_Art_NC = citesteBool("AddArt_Provenienta_Art_NC", False)
        StergereArticoleGenericeDinDeviz = CType(citesteInt("StergereArticoleGenericeDinDeviz", tip_StergereArticoleGenericeDinDeviz.DaMaiIntreaba), tip_StergereArticoleGenericeDinDeviz)
        Afiseaza_WBS = citesteBool("Afiseaza_WBS", False)
        AfiseazaStruturaCompletaInvestitieContractata = citesteBool("AfiseazaStruturaCompletaInvestitieContractata", False)
        InaltimeButonBara = citesteInt("InaltimeButonBara", 32)
        AfiseazaTextButonBara = citesteBool("AfiseazaTextButonBara", True)
        ActiveazaISDP2010 = citesteBool("ActiveazaISDP2010", True)
        Activeaza_Baza_Pret_vechi = citesteBool("Activeaza_Baza_Pret_vechi", False)
        Activeaza_Alfa_Baza_Pret_2012 = citesteBool("Activeaza_Alfa_Baza_Pret_2012", True)
        AfisareMesajeTimpi = citesteBool("AfisareMesajeTimpi", False)
        ' The value name DbConnectionTimeout differs from the field's name.
        _dbConnectionTimeout = citesteInt("DbConnectionTimeout", 15)

        numarZecimaleACAD = citesteInt("cadNrZecimale", 1)
        insertUltimOperatorAcad = citesteBool("cadInsertUltimOperator", True)
        SelectAcadEntitateUnClick = citesteBool("cadSelectEntitateUnClick", False)
        tipFormatareACAD = citesteText("tipFormatareACAD", "Normal")

        For Each rand As dsDeviz.SelectareCalculAutomatRow In dtCalculAutomatInvestitie.Rows
            ' A value never saved keeps the table's default (on): getBoolValue gives False for Nothing.
            rand.CalculAutomat = Optim.getBoolValue(If(citeste(_caleRegistruCalculAutomat, rand.ActiuneEnum), True))
        Next
        ' AcceptChanges makes the loaded switches the rows' original values, so the table's row
        ' states and GetChanges report only what is edited afterwards.
        dtCalculAutomatInvestitie.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Each value is written in the form its reader expects: colours as ARGB integers, enums as
    ''' integers, dates as invariant yyyy-MM-dd text and the font as invariant converter text.
    ''' </summary>
    Public Shared Sub SalveazaSetariFormatareInRegistri()
        scrie("CuloareFundalFereastraAplicatie", CuloareFundalFereastraAplicatie.ToArgb)
        scrie("CuloareFundalTabeleReadOnly", CuloareFundalTabeleReadOnly.ToArgb)
        scrie("CuloareFundalTabeleEditabil", CuloareFundalTabeleEditabil.ToArgb)
        scrie("CuloarePretNou", CuloarePretNou.ToArgb)
        scrie("CuloarePretManual", CuloarePretManual.ToArgb)
        scrie("CuloarePretBazaPret", CuloarePretBazaPret.ToArgb)
        scrie("CuloarePretReferinta", CuloarePretReferinta.ToArgb)
        scrie("CuloarePretOferta", CuloarePretOferta.ToArgb)
        scrie("CuloarePretImport", CuloarePretImport.ToArgb)

        scrie("NumarZecimaleCantitate", NumarZecimaleCantitate)
        scrie("NumarZecimalePretUnitar", NumarZecimalePretUnitar)
        scrie("NumarZecimalePretTotal", NumarZecimalePretTotal)
        scrie("NumarZecimaleCursEuro", NumarZecimaleCursEuro)
        ' Read back by ConvertFromInvariantString in citesteFont; the invariant form keeps the
        ' text independent of regional settings.
        scrie("FontTabele", System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertToInvariantString(FontTabele))

        scrie("PretManual_ModificareFurnizor", PretManual_ModificareFurnizor)
        scrie("PretManual_Furnizor", PretManual_Furnizor)
        scrie("PretManual_ModificareDataPret", PretManual_ModificareDataPret)
        scrie("PretManual_tipSetDataPret", CInt(PretManual_tipSetDataPret))
        ' The invariant culture keeps the text the same under any regional settings, matching
        ' TryParseExact in citesteData.
        scrie("PretManual_DataPret", PretManual_DataPret.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
        scrie("PretManual_ModificareFurnizorEchipamente", PretManual_ModificareFurnizorEchipamente)
        scrie("PretManual_FurnizorEchipamente", PretManual_FurnizorEchipamente)
        scrie("PretManual_ModificareDataPretEchipamente", PretManual_ModificareDataPretEchipamente)
        scrie("PretManual_tipSetDataPretEchipamente", CInt(PretManual_tipSetDataPretEchipamente))
        scrie("PretManual_DataPretEchipamente", PretManual_DataPretEchipamente.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))

        scrie("Fereastra_Initiala", CInt(Fereastra_Initiala))
        scrie("Mesaje_de_avertizare_inactive", Mesaje_de_avertizare_inactive)
        scrie("CereConfirmareInchidereAplicatie", CereConfirmareInchidereAplicatie)
        scrie("EliberareProgramInchidereAplicate_DePeLicentaServer", EliberareProgramInchidereAplicate_DePeLicentaServer)
        scrie("CodResurse", CodResurse)
        scrie("PermiteSimboluriAlfanumerice", PermiteSimboluriAlfanumerice)
        scrie("NrMinuteSaveAutomatDeviz", NrMinuteSaveAutomatDeviz)
        scrie("IntervalAdaugareExpertMilisecunde", IntervalAdaugareExpertMilisecunde)
        scrie("NrPuncteUndoSalvate", NrPuncteUndoSalvate)
        scrie("NrCopiiDevizPastrateInIstoric", NrCopiiDevizPastrateInIstoric)
        scrie("AddArt_BufferPermanent", AddArt_BufferPermanent)
        scrie("AddArt_Provenienta_Art_NC", AddArt_Provenienta_Art_NC)
        scrie("StergereArticoleGenericeDinDeviz", CInt(StergereArticoleGenericeDinDeviz))
        scrie("Afiseaza_WBS", Afiseaza_WBS)
        scrie("AfiseazaStruturaCompletaInvestitieContractata", AfiseazaStruturaCompletaInvestitieContractata)
        scrie("InaltimeButonBara", InaltimeButonBara)
        scrie("AfiseazaTextButonBara", AfiseazaTextButonBara)

        scrie("cadNrZecimale", numarZecimaleACAD)
        scrie("cadInsertUltimOperator", insertUltimOperatorAcad)
        scrie("cadSelectEntitateUnClick", SelectAcadEntitateUnClick)
        scrie("tipFormatareACAD", tipFormatareACAD)

        For Each rand As dsDeviz.SelectareCalculAutomatRow In dtCalculAutomatInvestitie.Rows
            ' Each row's Boolean is written under the recalculation key, under the row's member
            ' name.
            FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(_caleRegistruCalculAutomat, rand.ActiuneEnum) = rand.CalculAutomat
        Next
    End Sub
#End Region

#Region "Formatari"
    Public Shared Function getFormatNumere(ByVal numarZecimaleDeAfisat As Long) As String
        Return Optim.getFormatNumere(numarZecimaleDeAfisat)
    End Function

    ''' <summary>
    ''' The value rounded to the given number of decimals, so two values can be compared as shown.
    ''' </summary>
    Public Shared Function FormatareNumar(ByVal valoare As Decimal, ByVal numarZecimale As Integer) As Decimal
        ' AwayFromZero rounds halves outward: 2.345 to 2 decimals gives 2.35 and -2.345 gives
        ' -2.35, where the default banker's rounding would give 2.34.
        Return Math.Round(valoare, numarZecimale, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Height of an article or resource row of an estimate, from the table font.
    ''' </summary>
    Public Shared Function getDefaultRowHeightArtRes() As Integer
        ' Font.Height is the font's line spacing in pixels, so a font 13 pixels high gives rows of
        ' 22.
        Return FontTabele.Height + 9
    End Function

    ''' <summary>
    ''' Height of the calculation line under a row of an estimate, from the table font.
    ''' </summary>
    Public Shared Function getDefaultRowHeightSirCalcul() As Integer
        ' With the same 13 pixel font this line is 18 pixels high.
        Return FontTabele.Height + 5
    End Function

    ''' <summary>
    ''' Headers and empty area take the window colour, cells the table font and the editable or
    ''' read-only colour of the grid.
    ''' </summary>
    Public Shared Sub FormateazaDataGridView(ByRef dgv As DataGridView)
        ' With header visual styles on, the header colours set below are ignored; turning them off
        ' lets them show.
        dgv.EnableHeadersVisualStyles = False
        dgv.BackgroundColor = CuloareFundalFereastraAplicatie
        dgv.ColumnHeadersDefaultCellStyle.BackColor = CuloareFundalFereastraAplicatie
        dgv.RowHeadersDefaultCellStyle.BackColor = CuloareFundalFereastraAplicatie
        dgv.DefaultCellStyle.Font = FontTabele
        ' ReadOnly is read at the moment of the call, so a grid switched to or from read-only
        ' keeps its old colour until it is formatted again.
        dgv.DefaultCellStyle.BackColor = If(dgv.ReadOnly, CuloareFundalTabeleReadOnly, CuloareFundalTabeleEditabil)
    End Sub

    Public Shared Sub FormateazaDataGridViewExport(ByRef dgv As DataGridViewExport)
        ' The same grid object is formatted as an ordinary DataGridView.
        Dim grid As DataGridView = dgv
        FormateazaDataGridView(grid)
    End Sub

    ''' <summary>
    ''' The bar takes the window colour and the button height of the settings; buttons with an
    ''' image show their text under it when AfiseazaTextButonBara is set.
    ''' </summary>
    Public Shared Sub FormateazaToolStrip(ByRef ts As ToolStrip)
        ts.BackColor = CuloareFundalFereastraAplicatie
        ' The image size is square: a setting of 32 scales images to 32 by 32.
        ts.ImageScalingSize = New Size(InaltimeButonBara, InaltimeButonBara)
        For Each item As ToolStripItem In ts.Items
            ' Only buttons that have an image are changed; other items and buttons without an
            ' image keep their style.
            If TypeOf item Is ToolStripButton AndAlso item.Image IsNot Nothing Then
                If AfiseazaTextButonBara Then
                    item.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                    item.TextImageRelation = TextImageRelation.ImageAboveText
                Else
                    item.DisplayStyle = ToolStripItemDisplayStyle.Image
                End If
            End If
        Next
    End Sub

    Public Shared Sub FormateazaLabel(ByRef lbl As Label)
        lbl.BackColor = CuloareFundalFereastraAplicatie
        lbl.Font = FontTabele
    End Sub

    Public Shared Sub FormateazaTextBox(ByRef txt As TextBox)
        ' As with grids, the colour follows ReadOnly at the time of the call.
        txt.BackColor = If(txt.ReadOnly, CuloareFundalTabeleReadOnly, CuloareFundalTabeleEditabil)
        txt.Font = FontTabele
    End Sub

    Public Shared Sub FormateazaComboBox(ByRef cmb As ComboBox)
        ' A combo box always takes the editable colour.
        cmb.BackColor = CuloareFundalTabeleEditabil
        cmb.Font = FontTabele
    End Sub
#End Region

End Class
