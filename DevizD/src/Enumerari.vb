Imports GarneTo.Utilitare

' The codes 010 uses under names that no file declared. Where a code is also a structure level,
' a code offset or a Gantt resolution that 008 or the Gantt control already names, it is given
' through that name; the others are numbered in the order of their members.

Public Enum enumTipColectieDeviz As Long
    Organizatoric = 1
    ConstructiiInstalatiiSiAltele = 2
    Manopera = 3
    Utilaje = 4
    Transport = 5
    IndicatoriInvestitii = 6
    InvestitiiCLR = 7
    InvestitiiOZ = 8
End Enum

Public Enum enumTipStructura As Long
    tsObiect = enum_NivelStructuri.StructuraMin
    ObiectInvestitiile = enum_NivelStructuri.StructuraMin
    SubObiectInvestitiile = enum_NivelStructuri.StructuraMin + 1
    NivelLucrari = enum_NivelStructuri.categorieLucrari
    NivelCapitolRecapitulatie = enum_NivelStructuri.Capitol
    CapitolIndicatori = enum_NivelStructuri.indicator
End Enum

''' <summary>Levels of the general estimate's structure (UtilsRapoarte_DG): objects lie above the investment, up to Nivel_Obiect.</summary>
Public Enum structuraEnum As Long
    Nivel_Investitie = enum_NivelStructuri.Investitie
    Nivel_Obiect = enum_NivelStructuri.StructuraMax
    Nivel_Obiect_rand = enum_NivelStructuri.Deviz
    Nivel_Deviz_General = enum_NivelStructuri.DevizGeneral
    Nivel_Echipament_Deviz = enum_NivelStructuri.ListaEchipamente
End Enum

Public Enum enum_TipRaport As Long
    Lucrari = 1
    Materiale = 2
    Manopera = 3
    Utilaj = 4
    Transport = 5
    Diverse = 6
    Echipament = 7
    EchipamentLucrari = 8
    EchipamentMateriale = 9
    EchipamentManopera = 10
    ManoperaUtilaj = 11
End Enum

''' <summary>The collection types of the investment windows, as enum_tipuriColectii numbers them.</summary>
Public Enum enum_TipColectieFereastra As Long
    tcOferte = enum_tipuriColectii.oferte
    tcArhiva = enum_tipuriColectii.arhiva
    tcContracteExecutie = enum_tipuriColectii.contracte
    tcRecycleBin = enum_tipuriColectii.recycle
    tcAntemasuratori = enum_tipuriColectii.antemasuratoare
    tcContracteProiectare = enum_tipuriColectii.Lucrari_de_executii
    tcFaraOfertaCorespondenta = enum_tipuriColectii.NiciunaDinColectiile__PrestabiliteInUtilitare__
    tcDeviz = enum_tipuriColectii.Deviz
    tcDevizVersiuneImbunatatita = enum_tipuriColectii.ColectieVarianteStructuriDeviz
    tcDevizVersiuneSimulare = enum_tipuriColectii.snapshot
End Enum

''' <summary>Resursa.Tip.</summary>
Public Enum enumTipResursa As Integer
    Material = 1
    Manoperă = 2
    Utilaj = 3
    Transport = 4
    Listă = 5
    tip2_Transport = 4
End Enum

Public Enum enumNivelePaletaObiecte As Long
    Obiect = enum_NivelStructuri.StructuraMin
    SubCapitol = enum_NivelStructuri.StructuraMin + 1
    PachetLucrariGeneral = enum_NivelStructuri.StructuraMin + 2
    PachetLucrariConex = enum_NivelStructuri.StructuraMin + 3
    PachetLucrariInstalatii = enum_NivelStructuri.StructuraMin + 4
    PachetLucrariObiecteExterioare = enum_NivelStructuri.StructuraMin + 5
    Pozitie = enum_NivelStructuri.StructuraMax
    Deviz = enum_NivelStructuri.Deviz
    ComparativInvestitii = enum_NivelStructuri.ComparativInvestitii
End Enum

''' <summary>
''' Kinds of report options (how frmOptiuniRaportareNew edits their values), at the stored kinds
''' (OptiuniRap.tip) that their branches of the window's summary merge handle: Bool the Da/Nu
''' check (3), Lista the combo box (5), CharFormatare_5 and DoarAccesibile the numbers (1, 0),
''' CuloareFont the font (10), double_Lista the texts edited in full, such as the header's (7).
''' </summary>
Public Enum enOptiuneTip As Integer
    Bool = 3
    text = 2
    Lista = 5
    doubleLista = 4
    double_Lista = 7
    Lista_Cu_Valoare = 6
    CuloareFont = 10
    DarkStyle = 8
    CharFormatare_5 = 1
    DoarAccesibile = 0
    AliniereParagraf_9 = 11
    Border = 12
    Spatiere = 13
    Optiune_Deschidere_Tabela = 14
End Enum

Public Enum enumNivelRepartizareTree As Long
    Obiect = 1
    DevizGeneral = 2
    ListaEchipamente = 3
    LocDeMunca = 4
    SubLinie = 5
End Enum

''' <summary>Image indexes of the structure tree.</summary>
Public Enum enum_TipImageIndexTree As Integer
    Nimic = -1
    Investitie = 0
    Obiect = 1
    Deviz = 2
    Decont = 3
    RapoarteDeviz = 4
    RapoarteDecont_OLD = 5
    RapoarteDecont_NEW = 6
End Enum

''' <summary>Icons of the report dossier's tree.</summary>
Public Enum enuDRIcons As Integer
    nespecificat = 0
    StructuraFolder = 1
    Investitie = 2
    Deviz = 3
    Decont = 4
    ListaEchipamente = 5
    SituatiePlata = 6
    Simulare = 7
End Enum

Public Enum eTipNod As Integer
    Utilaj = frmResurse.TipNodTree.UtilajeGrupa
    Transport = frmResurse.TipNodTree.TransportGrupa
    GrupaParcAuto = frmResurse.TipNodTree.FrahtGrupa
End Enum

Public Enum databaseNodeLevel As Long
    NivelInvestitie = enum_NivelStructuri.Investitie
    NivelDeviz = enum_NivelStructuri.Deviz
    NivelDecont = enum_NivelStructuri.DecontDeviz
    NivelSituatiePlata = enum_NivelStructuri.DecontDeviz_Situatie_de_plata
End Enum

Public Enum enumStructura_nivel As Long
    InvesticieDeBaza = enum_NivelStructuri.Investitie
    Obiect = enum_NivelStructuri.StructuraMin
    Deviz_obiect = enum_NivelStructuri.Deviz
    Deviz_obiect_deviz_pe_faze = enum_NivelStructuri.DecontDeviz
    SituatiePlata = enum_NivelStructuri.DecontDeviz_Situatie_de_plata
End Enum

Public Enum tpNod As Integer
    Colectie = 0
    Indicator = 1
    Capitol = 2
    Articol = 3
    Norma = Articol
End Enum

''' <summary>Structure levels of an investment's objects and estimates: objects up to ObiectAntemetal.</summary>
Public Enum enum_tipInvObiect As Long
    Obiect = enum_NivelStructuri.StructuraMin
    ObiectAntemetal = enum_NivelStructuri.StructuraMax
    ObiectDeviz = enum_NivelStructuri.Antemasurator
    Deviz = enum_NivelStructuri.Deviz
End Enum

Public Enum enum_Nivel As Long
    Obiect = enum_NivelStructuri.StructuraMin
    deviz = enum_NivelStructuri.Deviz
    deviz_DevizDecontC4 = enum_NivelStructuri.DecontDeviz
    AnexaDeviz = enum_NivelStructuri.DecontDeviz
    InformatieInAnexaDeviz = 2
    PozitieNestructurata = enum_NivelStructuri.DecontInvestitie
    CapitolCheltuieli_SituatiaDeDecontare = 4
    DecontBlocat = enum_NivelStructuri.DecontDeviz
End Enum

Public Enum TipuriNod As Integer
    ListaResurse = frmResurse.TipNodTree.ListaMateriale
    Capitol = frmResurse.TipNodTree.MaterialeCAEN
    materialTehno = frmResurse.TipNodTree.MaterialeCPSA
    Manopera = frmResurse.TipNodTree.ManoperaCOR
    CodManopera = frmResurse.TipNodTree.ManoperaCOR2
    ListaUti = frmResurse.TipNodTree.ListaUtilaje
End Enum

Public Enum Ierarhie As Long
    Investitie = enum_NivelStructuri.Investitie
    Obiect = enum_NivelStructuri.StructuraMin
    Devz_DeviziuGeneral = enum_NivelStructuri.DevizGeneral
    Dev_Necorelat = enum_NivelStructuri.Deviz
    SituatiePlata = enum_NivelStructuri.DecontDeviz_Situatie_de_plata
    RecapitulatieCapitol = enum_NivelStructuri.Capitol
End Enum

''' <summary>The resource kinds of a term (enum_TipResursaSelectat's codes).</summary>
Public Enum enum_TipCodTermen As Long
    material = enum_TipResursaSelectat.Material
    manopera = enum_TipResursaSelectat.Manopera
    utilaj = enum_TipResursaSelectat.Utilaj
    transport = enum_TipResursaSelectat.Transport
    variante = enum_TipResursaSelectat.Articol
    norme_compuse = enum_TipResursaSelectat.NormaCompusa
End Enum

''' <summary>Code offsets of the tree's leaves, as enum_IncrementCoduri gives them.</summary>
Public Enum enum_simbolTip As Long
    Deviz = enum_IncrementCoduri.Deviz
    RapoartePartiale = enum_IncrementCoduri.RaportPartial
    Deconturi = enum_IncrementCoduri.Decont
    DosareRaportare = enum_IncrementCoduri.DosarRaportare
    Fisiere = enum_IncrementCoduri.Raport
End Enum

Public Enum enum_nivelStructuraInvestitii As Long
    ColectieBP = enum_NivelStructuri.ColectieBP
    PrevederiBugetare = enum_NivelStructuri.ColectieBP + 1
    ConfigurariDecont = enum_NivelStructuri.DecontInvestitie
    Situatii_De_Plata = enum_NivelStructuri.DecontDeviz_Situatie_de_plata
    ConfigurareSP_DevizeSP = enum_NivelStructuri.DosarRaportareSituatiePlata
End Enum

Public Enum enum_TipNod As Long
    NodInvestitie = enum_NivelStructuri.Investitie
    NodEchipamentDecontat = enumTipNodSTR.SituatiePlata
End Enum

''' <summary>Codes of the report dossier's special files.</summary>
Public Enum enum_SimbolFisier As Long
    SaltInPagina = enum_NivelFisier.SeparatorSaltInPagina
    PaginaAlba = enum_NivelFisier.PaginaAlba
    Cuprins = enum_NivelFisier.Cuprins
    ImportImagine = enum_NivelFisier.ImaginiDosarRaportare
End Enum

Public Enum enum_NivelStructura As Long
    o = enum_NivelStructuri.StructuraMin
    dg = enum_NivelStructuri.DevizGeneral
    db = enum_NivelStructuri.FolderBazaDePret
    Obiective = enum_NivelStructuri.StructuraMin
    Liste = enum_NivelStructuri.Deviz
    Echipamente = enum_NivelStructuri.ListaEchipamente
End Enum

''' <summary>Code offsets of the indicators tree's levels (frmIndicatoare.enum_IndexStructura):
''' nivel_Niv2 is the chapters' offset and nivel_Niv3 the compound norms' (frmIndicatoare.MySetupList.vb).</summary>
Public Enum enum_MultiploNivelTree As Long
    nivel_Niv0 = frmIndicatoare.enum_IndexStructura.IndexCol
    nivel_Niv2 = frmIndicatoare.enum_IndexStructura.IndexCap
    nivel_Niv3 = frmIndicatoare.enum_IndexStructura.IndexNorme
End Enum

Public Enum enum_niveluriInvestitii As Long
    Pozitii_fictive = enum_NivelStructuri.Investitie
    Utilitati = enum_NivelStructuri.StructuraMax
End Enum

Public Enum enum_nivelSurseTree As Long
    Structura = enum_NivelStructuri.StructuraMin
    deviz = enum_NivelStructuri.Deviz
End Enum

''' <summary>Resursa.Tip of an estimate line.</summary>
Public Enum eTipLinieDeviz As Integer
    Material = 1
    Manopera = 2
    Utilaj = 3
    Transport = 4
End Enum

Public Enum enum_tipAsociere As Integer
    Clonare = 1
End Enum

Public Enum enum_TipNodReprezentare As Long
    Articol = enum_TipResursaSelectat.Articol
    ListaResurse = enum_TipResursaSelectat.ListaResurse
    VariantaDeviz = enum_TipResursaSelectat.NormaCompusa
End Enum

''' <summary>The Gantt's time steps of the load chart (frmPM), as the control names them.</summary>
Public Enum enum_TimeResolution As Integer
    SunatLunar = PlexityHide.GTP.NonLinearTime.TimeResolution.Month
    SunatTrim = PlexityHide.GTP.NonLinearTime.TimeResolution.Quarter
    SunatAnualy = PlexityHide.GTP.NonLinearTime.TimeResolution.Year
End Enum

Public Enum enumSpecialeStructura As Long
    investitie = enum_NivelStructuri.Investitie
    echipament = enum_NivelStructuri.ListaEchipamente
End Enum

Public Enum enumImageIndexSTDTreeIndicatoare As Integer
    Colectie = 0
    Indicator = 1
    Capitol = 2
End Enum

Public Enum enuTipOptiuneRaportare As Integer
    [boolean] = 3
    imagine = 2
End Enum

Public Enum eSursaResursa As Integer
    L = 0
End Enum

Public Enum StructuraNivel As Long
    Obiect = enum_NivelStructuri.StructuraMin
    DeconturiBCP = enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim_Cumulat
    DeconturiDPRTP = enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim_Defalcat
End Enum

Public Enum EcranRaport As Integer
    Deviz = 0
    DevizeRotunjit = 5
End Enum

Public Enum enum_TipStructura As Long
    Intreprindere = 1
    Deviz2 = enum_NivelStructuri.Deviz
End Enum

Public Enum enum_TipOrdonare As Integer
    Acending = 0
    Desceding = 1
End Enum

Public Enum enum_TipArticol As Integer
    Material = 1
End Enum

Public Enum enum_Devize As Integer
    Deviz_General = 1
End Enum

Public Enum enumTipNodSTR As Long
    Investitii = enum_NivelStructuri.Investitie
    SituatiePlata = enum_NivelStructuri.DecontInvestitie
End Enum

Public Enum enumFisiere As Long
    BCSPC = 60
End Enum

Public Enum enum_tipResCalc As Byte
    PlusUserNumeric = 1
End Enum

Public Enum enum_TipResursaDeviz As Integer
    Lista = 5
End Enum

Public Enum enum_TipInvestitieStructura As Integer
    Intocmire_DevizD = 1
End Enum

Public Enum enum_TipDecontValori As Integer
    Decont_Inventar = 1
End Enum

Public Enum enum_ListaStandardTip As Integer
    ResurseNecesare = 1
End Enum

Public Enum enumNivelStructura As Long
    LocDeMunca = enum_NivelStructuri.StructuraMin
End Enum

Public Enum enumAfisareCapTabel As Integer
    Implicit = 0
End Enum

Public Enum eTipDuplicare As Integer
    Selectare = 1
End Enum

Public Enum TipStructura As Long
    oferta = enum_tipuriColectii.oferte
End Enum

''' <summary>Image indexes of the attached equipment's tree (frmAtasareEchipamente); each is followed by its selected image.</summary>
Public Enum enum_ImageIndex As Integer
    EchipamentAtasatObiect = 0
    EchipamentAtasatSubCapitol = 2
    EchipamentAtasatSubSubCapitol = 4
End Enum

''' <summary>The end of a task that a move keeps fixed (frmPM).</summary>
Public Enum enum_reperDeplasare As Integer
    Inceput = 0
    Sfarsit = 1
End Enum

''' <summary>Codes of the report options (OptiuniRap.codOptiune) that updateDBClient adds after the codes 83-87 of step 145.0004, in the order it adds them.</summary>
Public Enum FormColoane As Long
    RecapitulatieDetaliataPeSF = 88
    Spatiu_pentru_stampila_la_sfarsitul_paginii = 89
    Stampila_la_sfarsitul_paginii_din_imagine = 90
    Stampila_la_sfarsitul_paginii_din_imagine_Cale = 91
    Stampila_Semnaturi_Ultima_Pagina = 92
End Enum
