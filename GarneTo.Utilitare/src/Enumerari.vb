' Numeric codes for dialog answers, window kinds, structure and file levels, collection kinds,
' resource kinds, editors and other options, plus one helper that turns an enum value back into a
' member name. Most enums give several names to one number. An alias is fixed at compile time to
' its target's number, so two names that share a value compare equal. Several enums take their
' numbers from members of other enums: enum_TipColectie from enum_tipuriColectii, Nivel from
' enum_NivelStructuri and enum_NivelFisier, and enum_FisiereDosarRaportare_TipFisier from
' enum_NivelFisier. Changing a source member therefore moves every value built from it. NumeDeBaza
' walks an enum's public static fields by reflection and returns the name of the first field whose
' value equals the one passed in.
Option Strict On
Option Explicit On
Option Infer Off

''' <summary>
''' Only four answers have their own numbers, 0 to 3, plus SalvareInCuloareDiferita. Every other
''' name is an alias, so a Case Save also catches Da, Salvare and Cancel1, which are all 0. A field
''' left at its default holds Save.
''' </summary>
Public Enum RezultatDialog
    Save = 0
    SaveAs = 1
    No = 2
    Cancel = 3
    ''' <summary>
    ''' AnulareIesire and Cancel4 are 3, like Cancel. Cancel1 to Cancel3 resolve to 0, 1 and 2, so
    ''' they equal Save, SaveAs and No rather than Cancel.
    ''' </summary>
    AnulareIesire = Cancel
    Cancel1 = Save
    Cancel2 = SaveAs
    Cancel3 = No
    Cancel4 = Cancel
    Da = Save
    FaraSalvare = No
    Inchide = No
    NuSalvare = No
    Salvare = Save
    SalvareCa = SaveAs
    ''' <summary>
    ''' At 10, this member leaves 4 to 9 without names. Converting any of those numbers gives a
    ''' value whose ToString is just its digits.
    ''' </summary>
    SalvareInCuloareDiferita = 10
    Tot = SaveAs
End Enum

''' <summary>
''' Value 5 has no member, so converting 5 to this type gives a value with no name.
''' </summary>
Public Enum TipuriFerestreInitiale
    ''' <summary>
    ''' Nimic is 0, so a field of this type left at its default holds Nimic and its alias Gol.
    ''' </summary>
    Nimic = 0
    Antemasuratoare = 1
    Oferte = 2
    Contracte = 3
    Deviz_General = 4
    Construct_Project_Manager = 6
    Indicatoare = 7
    Resurse = 8
    Oferte_Materiale = 9
    Parteneri = 10
    AdministrareBazeDate = 11
    ISDP_Online = 12
    ''' <summary>
    ''' Takes the implicit value 13, one past ISDP_Online, so it can serve as the upper bound of
    ''' a loop or an array over the window kinds.
    ''' </summary>
    MaxValuePlus1
    ''' <summary>
    ''' Every name from here on has an explicit value, so MaxValuePlus1 stays 13 however many
    ''' aliases follow. A member placed here without a value would take 14.
    ''' </summary>
    AM = Antemasuratoare
    Decont = Contracte
    DevizGeneral = Deviz_General
    ''' <summary>
    ''' DosarOfertare is an alias of Deviz_General, 4, and Estimator and Ofertare are aliases of
    ''' Oferte, 2. None of them adds a window kind.
    ''' </summary>
    DosarOfertare = Deviz_General
    Estimator = Oferte
    Gol = Nimic
    Ofertare = Oferte
    PM = Construct_Project_Manager
    ProjectManager = Construct_Project_Manager
    ''' <summary>
    ''' ShowSelectDBForm and TipAdministrare both resolve to 11, AdministrareBazeDate. Soft resolves
    ''' to 12, the highest kind below MaxValuePlus1.
    ''' </summary>
    ShowSelectDBForm = AdministrareBazeDate
    Soft = ISDP_Online
    TipAdministrare = AdministrareBazeDate
    tipFereastra_antemasuratori = Antemasuratoare
    tipFereastra_contract = Contracte
    tipFereastra_Deviz_General = Deviz_General
    tipFereastra_oferta = Oferte
    tipFereastra_PM = Construct_Project_Manager
End Enum

''' <summary>
''' Change states, 0 to 2, and price kinds, 3 and 4, share one numbering, so a single value holds
''' either a state or a price kind, never both.
''' </summary>
Public Enum enumLista_TipuriPret
    adaugat = 0
    sters = 1
    nemodifiat = 2
    Piata = 3
    PretPropriu = 4
End Enum

''' <summary>
''' Numbered 0 to 5 with no gaps. A field left at its default holds PA_BazaPret_Investitii.
''' </summary>
Public Enum enum_tipPA
    PA_BazaPret_Investitii = 0 ' la baze de pret se refera la BP investitii/obiectului
    ' la copil nu are sens sa se raporteze la o BP upper level
    PA_DataConstruct0 = 1
    ''' <summary>
    ''' Each PA_DataConstructN has the value N + 1, so PA_DataConstruct2 is 3.
    ''' </summary>
    PA_DataConstruct1 = 2
    PA_DataConstruct2 = 3
    PA_DataConstruct3 = 4
    ''' <summary>
    ''' At 5, this is the highest member. A further PA_DataConstruct member following the same
    ''' pattern would take 6.
    ''' </summary>
    PA_DataConstruct4 = 5
End Enum

''' <summary>
''' Only the numbers 1 and -1 exist here, and every other member is an alias of UP or DOWN. Any
''' other integer cast to this type, including the default 0, has no name.
''' </summary>
Public Enum enum_tipIncrenentare
    ''' <summary>
    ''' Adding the value moves a counter forward or back by 1. The signs are the reverse of
    ''' enum_MutarePozitie.
    ''' </summary>
    UP = 1
    DOWN = -1
    AdaugaPoz = UP
    AdunaCuUn = UP
    Anterioar = DOWN
    Anterior = DOWN
    Crestere = UP
    Decrementare = DOWN
    ''' <summary>
    ''' inainte is +1 here, while enum_MutarePozitie.inainte is -1, so the same name steps in
    ''' opposite directions depending on which enum it comes from.
    ''' </summary>
    inainte = UP
    inapoi = DOWN
    ''' <summary>
    ''' Inceput and Sfarsit are aliases of DOWN and UP, so as numbers they are a step of -1 or +1.
    ''' </summary>
    Inceput = DOWN
    Incrementare = UP
    IncrementNegative = DOWN
    IncrementPozitive = UP
    Minus_1 = DOWN
    Plus_1 = UP
    prec = DOWN
    ScadeDinUn = DOWN
    ScadePoz = DOWN
    Scadere = DOWN
    Sfarsit = UP
    urmat = UP
    Urmatoareal = UP
    Urmator = UP
End Enum

''' <summary>
''' Maxim is 0, so a field left at its default selects Maxim. The aliases maximum and normal resolve
''' to 0 and 3.
''' </summary>
Public Enum enum_tipCalculPret
    Maxim = 0
    Minim = 1
    Mediu = 2
    Actual = 3
    maximum = Maxim
    normal = Actual
End Enum

''' <summary>
''' Each Minim/Maxim pair encloses the report kinds it owns: 1201 to 1205 lie strictly between
''' 1200 and 1206. A new report kind needs a value inside its pair to fall within that range.
''' </summary>
Public Enum enum_NivelStructuri As Long
    '1000 .. 1099 - structuri
    '1200 .. 1299 - rapoarte
    TopNode = 0
    ''' <summary>
    ''' Investitie, 100, sits between TopNode and StructuraMin. StructuraMin and StructuraMax, 101
    ''' and 1000, bound a span where a level L satisfies 101 &lt;= L &lt;= 1000.
    ''' </summary>
    Investitie = 100
    StructuraMin = 101
    StructuraMax = 1000
    ''' <summary>
    ''' From 1001 to 1012, each member has its own number, one per line in declared order.
    ''' </summary>
    Deviz = 1001
    DecontDeviz = 1002
    RaportPartial = 1003
    DevizGeneral = 1004
    Antemasurator = 1005
    Sabloane = 1006
    ListaSabloane = 1007
    ListaEchipamente = 1008
    DecontEchipament = 1009
    DevizGeneralPrintare = 1010
    DecontInvestitie = 1011
    FolderBazaDePret = 1012

    DecontDeviz_FolderRapoarteMinim = 1200
    DecontDeviz_Realizare_lucrari_contractate = 1201
    DecontDeviz_Note_de_Renuntare = 1202
    DecontDeviz_Note_de_Comanda_Suplimentara = 1203
    ''' <summary>
    ''' This alias names DecontDeviz_Situatie_de_plata, which is declared on the next line. An enum
    ''' member may refer to a later member, as long as no cycle forms, and it gets 1204.
    ''' </summary>
    Capitol_Situatie_Plata = DecontDeviz_Situatie_de_plata
    DecontDeviz_Situatie_de_plata = 1204
    DecontDeviz_Rest_de_Realizat = 1205
    DecontDeviz_FolderRapoarteMaxim = 1206

    ''' <summary>
    ''' This block repeats the DecontDeviz block 100 higher: each report kind at 12xx has its
    ''' counterpart at 13xx. For example, Situatie_de_plata is 1204 in one block and 1304 in the
    ''' other.
    ''' </summary>
    DecontEchipament_FolderRapoarteMinim = 1300
    DecontEchipament_Realizare_lucrari_contractate = 1301
    DecontEchipament_Note_de_Renuntare = 1302
    DecontEchipament_Note_de_Comanda_Suplimentara = 1303
    DecontEchipament_Situatie_de_plata = 1304
    DecontEchipament_Rest_de_Realizat = 1305
    DecontEchipament_FolderRapoarteMaxim = 1306

    ''' <summary>
    ''' The pair 1399 and 1476 encloses both the Defalcat block, 1400 to 1425, and the Cumulat
    ''' block, 1450 to 1475.
    ''' </summary>
    DecontInvestitie_FolderRapoarteMinim = 1399
    ''' <summary>
    ''' In each half, the five report kinds run from Minim + 1 to Maxim - 1, that is 1401 to 1405
    ''' and 1451 to 1455. Each SubFolder code sits above its own Maxim, at 1425 and 1475.
    ''' </summary>
    DecontInvestitie_FolderRapoarteMinim_Defalcat = 1400
    DecontInvestitie_Realizare_lucrari_contractate_Defalcat = 1401
    DecontInvestitie_Note_de_Renuntare_Defalcat = 1402
    DecontInvestitie_Note_de_Comanda_Suplimentara_Defalcat = 1403
    DecontInvestitie_Situatie_de_plata_Defalcat = 1404
    DecontInvestitie_Rest_de_Realizat_Defalcat = 1405
    DecontInvestitie_FolderRapoarteMaxim_Defalcat = 1406
    DecontInvestitie_SubFolder_Defalcat = 1425
    DecontInvestitie_FolderRapoarteMinim_Cumulat = 1450
    DecontInvestitie_Realizare_lucrari_contractate_Cumulat = 1451
    DecontInvestitie_Note_de_Renuntare_Cumulat = 1452
    DecontInvestitie_Note_de_Comanda_Suplimentara_Cumulat = 1453
    DecontInvestitie_Situatie_de_plata_Cumulat = 1454
    DecontInvestitie_Rest_de_Realizat_Cumulat = 1455
    DecontInvestitie_FolderRapoarteMaxim_Cumulat = 1456
    DecontInvestitie_SubFolder_Cumulat = 1475
    DecontInvestitie_FolderRapoarteMaxim = 1476

    ColectieBP = 1501

    ''' <summary>
    ''' Centralizatoare, 1600, heads 1601 to 1608, one number per member in declared order.
    ''' </summary>
    Centralizatoare = 1600
    StructuriCentralizatoare1 = 1601
    StructuriCentralizatoare2 = 1602
    CategoriiStructuri = 1603
    SubcategoriiStructuri = 1604
    DevizCentralizatoare = 1605
    DosarRaportare = 1606
    ComparativInvestitii = 1607
    DosarRaportareSituatiePlata = 1608
    '   Diverse
    DiverseRapoarte = 1700
    ''' <summary>
    ''' Raport, 1701, opens the span above 1700. Most of the later names that carry their own
    ''' literal take numbers from 1703 to 1837 in this span.
    ''' </summary>
    Raport = 1701

    ''' <summary>
    ''' The values from 9001 up mark recycle, archive, finished and blocked states, and lie
    ''' above every other level.
    ''' </summary>
    StructuraInRecycle = 9001
    ''' <summary>
    ''' The state codes run from 9001 to 9013 without gaps, so the next state code in sequence would
    ''' be 9014.
    ''' </summary>
    StructuraInArhiva = 9002

    ColectieRecycle = 9003
    ColectieArhiva = 9004

    InvestitieFinalizata = 9005
    CopilInvestitieFinalizata = 9006

    InvestitieBlocataUtilizator = 9007
    SubStructuraBlocataUtilizator = 9008

    ColectieBlocataGarneTo = 9009
    SubStructuraBlocataGarneTo = 9010
    ColectieSabloane = 9011
    InvestitieSabloane = 9012
    SubInvestitieSabloane = 9013

    Agregat = StructuraMax
    ANEXA_ANEXA = 1703
    antemasuratoare = Antemasurator
    ''' <summary>
    ''' Articol, DeplasareInterna, DevizEchipamente, StructuraInArbore and the other names that
    ''' point at ListaEchipamente are all 1008. A Case on level 1008 therefore catches every one of
    ''' them, and NivelSituatii_Plata_1008 too.
    ''' </summary>
    Articol = ListaEchipamente
    BALANTA = 1705
    BazaDePret = FolderBazaDePret
    bazaPret_an = FolderBazaDePret
    bazaPret_judet_cheltuieli_sablonDeviz = ListaEchipamente
    BORDEROU = 1708
    Capitol = 1709
    Capitol_Cheltuieli = 1710
    Capitol_Realizari_Echipamente = 1711
    Capitol_Utilaje = 1713
    Capitol_Utilaje_Asoc = 1714
    Capitol_Utilaje_Diverse = 1715
    CapitolVirtual = 1716
    categorieLucrari = 1717
    centralizator = 1718
    centralizator_deviz = 1719
    centralizator_liste_echipamente = 1720
    CHELTUIELI = 1722
    ''' <summary>
    ''' Colectie and its alias Colectii_de_obiecte are the only names between TopNode, 0, and
    ''' Investitie, 100.
    ''' </summary>
    Colectie = 1
    Colectii_de_obiecte = Colectie
    comparativeInvestitii = ComparativInvestitii
    CumulatSituatiiPlata = 1728
    DecontareCentralizator = 1729
    DecontareSituatii = 1730
    DecontAsociat = 1731
    DeplasareInterna = ListaEchipamente
    Deviz_AchizitiiMateriale = Antemasurator
    Deviz_Centralizator = DevizCentralizatoare
    deviz_oferta = 1742
    DevizAsociat = 1743
    Devize = Deviz
    DevizEchipamente = ListaEchipamente
    DevizLucrari = Deviz
    DevizOferta_Comparativ = 1748
    DevizOfertaSmart = 1749
    dosarAntemasuratori = DosarRaportareSituatiePlata
    ''' <summary>
    ''' DosarRaportare_Capitol, Proiect, structura, obiectiv_de_investitii and
    ''' Lista_Comparativa_Investitii all resolve to Investitie, 100, not to a code in the 1600s.
    ''' </summary>
    DosarRaportare_Capitol = Investitie
    DosarRaportare_Obiect = StructuraMin
    ETAPA_CU_DEVIZ = Deviz
    Executie_Deviz = Deviz
    FACTURA = 1755
    FisiereConstructie = 1756
    FisierulezArhivaRapoarte = 1757
    FURNIZORI = 1758
    indicator = 1759
    Inginerie = 1760
    InvestitieDevizDosarRaportare = 1761
    Langa = 1762
    LangaTVA = 1763
    limita_obiecte = Deviz
    LINIE = 1765
    Lista_Comparativa_Investitii = Investitie
    Lista_Echipamente = ListaEchipamente
    Lista_Masuri = 1766
    ListaEchipamenteFolder = ListaEchipamente
    ListaMateriale = 1767
    liste_echipamente = ListaEchipamente
    LucrareExecutata = DosarRaportare
    ManoperaGrup = 1769
    MaterialGrup = 1770
    ''' <summary>
    ''' These four literals repeat existing codes: 1003 is RaportPartial, 1001 is Deviz, 100 is
    ''' Investitie and 1008 is ListaEchipamente. Because they are written as numbers and not as
    ''' member names, they do not follow a change to those members.
    ''' </summary>
    NivelCentralizatorParametrii_1003 = 1003
    NivelDeviz_1001 = 1001
    NivelObiectv_100 = 100
    NivelRaportPartial = RaportPartial
    NivelSituatii_Plata_1008 = 1008
    Obiect = StructuraMin
    Obiect_Antemasuratori = Antemasurator
    Obiect_Cheltuieli = 1781
    Obiect_Cheltuieli_Asoc = 1782
    Obiect_Cheltuieli_Asoc_Cumulat = 1783
    Obiect_Cumulat = 1784
    Obiect_de_investitii = Investitie
    Obiect_Decontari = 1785
    Obiect_Diverse = 1786
    Obiect_Investitii = 1787
    Obiect_Investitii_Asoc_Cumulat = 1788
    Obiect_Utilaje = 1790
    Obiect_Utilaje_Asoc_Cumulat = 1791
    Obiect_Utilaje_Cumulat = 1792
    ObiectFunctionalDeviz = StructuraMax
    obiectiv_de_investitii = Investitie
    obSubcap_Categorie = StructuraMin
    Oferta = 1795
    Ofertare = 1796
    Pasi = 1797
    POST = 1798
    POST_DE_ANGAJAT = 1799
    Proiect = Investitie
    Radacina = TopNode
    RapoarteDecont_NEW = 1802
    RapoarteDecont_OLD = 1803
    RapoarteDeviz = 1804
    RapoarteSituatiaPlata_2008 = 1805
    sablon = Sabloane
    sablonDevizGeneral = DevizGeneral
    SDLocal = 1815
    Simbol = Deviz
    simbol_capitol = 1817
    Simulare = 1818
    situatie_plata_centralizator = 1819
    SituatiePlataGenerala = 1830
    Situatii = 1831
    structura = Investitie
    StructuraInArbore = ListaEchipamente
    Subcapitol = StructuraMax
    ''' <summary>
    ''' Obiect_Investitii_Cumulat is 1454, inside the Cumulat range between 1450 and 1456, so a
    ''' range test on that block accepts it.
    ''' </summary>
    Obiect_Investitii_Cumulat = DecontInvestitie_Situatie_de_plata_Cumulat
    SubFolderDecont = 1835
    Subobiect = 1836
    Utilaj_Cumulat_din_Centralizator = 1837
    CHELTUIELI_AN = StructuraMax
End Enum


''' <summary>
''' Declared As Byte, so any added level must stay within 0 to 255.
''' </summary>
Public Enum enum_NivelComasare As Byte
    ''' <summary>
    ''' Necomasat is 0, the default of a field of this type. The other levels take 1 and 2 in
    ''' declared order.
    ''' </summary>
    Necomasat = 0
    Deviz = 1
    Obiect = 2
End Enum

''' <summary>
''' These codes start at 2001, and no enum_NivelStructuri member uses 2001 to 8001, so a file
''' level never equals a structure level.
''' </summary>
Public Enum enum_NivelFisier As Long
    ''' <summary>
    ''' Each group takes its own thousand: 2001 to 2004, then 3001 to 3004, then a single code at
    ''' each of 4001 to 8001. After Cuprins come 8003 to 8009, which leaves 8002 without a member.
    ''' </summary>
    DevizFisier = 2001
    DecontFisier = 2002
    RaportPartialFisier = 2003
    ListaEchipementeFisier = 2004
    DosarRaportare = 3001
    ComparativInvestitii = 3002
    DevizGeneral = 3003
    SablonDevizGeneral = 3004
    Fisier = 4001
    ImaginiDosarRaportare = 5001
    SeparatorSaltInPagina = 6001
    PaginaAlba = 7001
    Cuprins = 8001
    ''' <summary>
    ''' CSP is 49, the only member below 2001. It matches no enum_NivelStructuri value either, since
    ''' that enum jumps from 1 to 100.
    ''' </summary>
    CSP = 49
    CSP_echipamente = 8003
    NivelDecont = 8004
    NivelDeviz = 8005
    NivelInvestitie = 8006
    NivelObiect = 8007
    ProgramareFizica = 8008
    SituatieafacturiOpis = 8009
End Enum

''' <summary>
''' The progress actions, 23 to 27, do not overlap the print kinds of the next enum, 11 to 13.
''' </summary>
Public Enum enum_actiuneDosarRaportare_ReportProgress As Long
    ''' <summary>
    ''' Five distinct actions, 23 to 27. The thirteen names after eroareGenerata are aliases, so a
    ''' handler that switches on the five base names covers all of them.
    ''' </summary>
    addText = 23
    setTextSursaDestinatie = 24
    contor = 25
    stergeDinLista = 26
    eroareGenerata = 27
    AdaugareSursaDestinatie = setTextSursaDestinatie
    AdaugareText = addText
    creazaRaport = addText
    Eroare = eroareGenerata
    ''' <summary>
    ''' Eroare, eroare_Print_Calcul and printError_calcNrPag are all 27. SalvarePDF and
    ''' p0_updateText are 24, the same as setTextSursaDestinatie.
    ''' </summary>
    eroare_Print_Calcul = eroareGenerata
    NuS = stergeDinLista
    p0_updateText = setTextSursaDestinatie
    p_updateProgress = contor
    printError_calcNrPag = eroareGenerata
    SalvarePDF = setTextSursaDestinatie
    start = addText
    stergeInceput = stergeDinLista
    StergereText = stergeDinLista
End Enum

Public Enum enum_actiuneDosarRaportare_TipRaportare As Long
    ''' <summary>
    ''' Three distinct kinds, 11 to 13. Calcul and calculNrPagini are 12, Printare and tiparire are
    ''' 11, and exportDiverseFormate is 13.
    ''' </summary>
    tipareste = 11
    calculpag = 12
    export = 13
    Calcul = calculpag
    calculNrPagini = calculpag
    exportDiverseFormate = export
    Printare = tipareste
    tiparire = tipareste
End Enum


''' <summary>
''' These values exceed the Int32 range, so the type must stay Long. The blocks are
''' 1000000000000000 apart. RaportCentralizare and RaportDetaliatCentralizare share the
''' 8000000000000000 block and differ only in the last digit.
''' </summary>
Public Enum enum_IncrementCoduri As Long
    ''' <summary>
    ''' For example, Deviz plus 42 is 1000000000000042. Integer division of such a sum by 10^15
    ''' returns the block number, 1 here, as long as the added part stays below 10^15.
    ''' </summary>
    Deviz = 1000000000000000
    RaportPartial = 2000000000000000
    Decont = 3000000000000000
    DosarRaportare = 4000000000000000
    ''' <summary>
    ''' ComparativInvestitii is block 13 although it is declared fourth. Block 10 and blocks 14 to
    ''' 99 have no member, and Raport, at block 100, lies above all of them.
    ''' </summary>
    ComparativInvestitii = 13000000000000000
    StructuriCentralizare = 5000000000000000
    CategoriiStructuriCentralizare = 6000000000000000
    SubcategoriiStructuriCentralizare = 7000000000000000
    RaportCentralizare = 8000000000000001
    RaportDetaliatCentralizare = 8000000000000002
    DevizCentralizare = 9000000000000000
    ObiectLuna = 11000000000000000
    ListaEchipamente = 12000000000000000
    Raport = 100000000000000000
End Enum

''' <summary>
''' nimic is 0, so a field left at its default holds nimic. The values 0 to 3 run without gaps.
''' </summary>
Public Enum enum_ModificariListaEchipamente
    nimic = 0
    adaugat = 1
    adaugatPret = 2
    modificat = 3
End Enum


''' <summary>
''' Every number from 0 to 12 is used. Nedefinit, Nedeterminat and Undefined share 0, the default.
''' </summary>
Public Enum enum_ModululFerestrei
    Nedefinit = 0
    Antemasuratoare = 1
    Oferte = 2
    Contracte = 3
    DevizGeneral = 4
    ''' <summary>
    ''' Numbers 0 to 4 match TipuriFerestreInitiale, but the two enums part here. ProjectManager is
    ''' 5, while TipuriFerestreInitiale.Construct_Project_Manager is 6. Indicatoare is 8 here but 7
    ''' there, and Resurse is 11 here but 8 there. Converting between them by number holds only up
    ''' to 4.
    ''' </summary>
    ProjectManager = 5
    AM = Antemasuratoare
    AntemasuratoareState = Antemasuratoare
    ConstructPMState = ProjectManager
    Contract = Contracte
    Deviz = 6
    Deviz_General = DevizGeneral
    Dictionar = 7
    Indicatoare = 8
    IndicatoareSysteHomeState = 9
    Investitii = 10
    Nedeterminat = Nedefinit
    Ofertare = Oferte
    PM = ProjectManager
    ProjectManagerState = ProjectManager
    Resurse = 11
    Undefined = Nedefinit
    WinDocState = 12
End Enum


Public Enum enum_tipResursaImportata
    ''' <summary>
    ''' Adding 1 maps these values onto enum_TipResursaSelectat. For example, resurse_utilaj 2
    ''' becomes Utilaj 3, and resurse_liste 4 becomes ListaResurse 5.
    ''' </summary>
    resurse_Materiale = 0
    resurse_manopera = 1
    resurse_utilaj = 2
    resurse_transport = 3
    resurse_liste = 4
    eListeSalarii = resurse_liste
    eManopera = resurse_manopera
    eMateriale = resurse_Materiale
    eTransport = resurse_transport
    eUtilaje = resurse_utilaj
    import_liste = resurse_liste
    import_manopera = resurse_manopera
    import_materiale = resurse_Materiale
    import_mijloctransport = resurse_transport
    import_utilaje = resurse_utilaj
    Liste = resurse_liste
    ListeResurse = resurse_liste
    Manopera = resurse_manopera
    ManoperaDeviz = resurse_manopera
    Materiale = resurse_Materiale
    Transport = resurse_transport
    Transporturi = resurse_transport
    Utilaje = resurse_utilaj
End Enum

Public Enum enum_tipMaterialBeneficiar As Long
    ''' <summary>
    ''' Beneficiar and Inainte_Recap are 0, and Produs_beneficiar and Dupa_Recap are 1. The only
    ''' other values are manopera and Material, 2 and 3.
    ''' </summary>
    Inainte_de_recapitulatie_si_sporuri = 0
    Dupa_recapitulatie_si_sporuri = 1
    Dupa_Recap = Dupa_recapitulatie_si_sporuri
    Inainte_Recap = Inainte_de_recapitulatie_si_sporuri
    manopera = 2
    Material = 3
    Beneficiar = Inainte_de_recapitulatie_si_sporuri
    Produs_beneficiar = Dupa_recapitulatie_si_sporuri
End Enum

Public Enum enum_tratareDateImportFisier
    ''' <summary>
    ''' suprascriere is 0, so a field left unset selects it, as do its aliases Actualizare and
    ''' SuprascrieInBD.
    ''' </summary>
    suprascriere = 0
    intrebare = 1
    completare = 2
    Actualizare = suprascriere
    AdaugaCuCodeNoi = completare
    intrebaFiecare = intrebare
    SuprascrieInBD = suprascriere
End Enum

Public Enum enum_TipDistributieMaterialBeneficiar As Long
    ''' <summary>
    ''' Values start at 1, so 0, the value of a field left at its default, has no member and prints
    ''' as 0.
    ''' </summary>
    Procentual = 1
    Complet = 2
    Manual = 3
    Deloc = 4
    Ordonat = 5
    ''' <summary>
    ''' Partial is a Visual Basic keyword, so it must be written in brackets to serve as a member
    ''' name.
    ''' </summary>
    [Partial] = 6
    ''' <summary>
    ''' Proportional is an alias of Procentual, 1. Sensitive and SortByColoana continue the
    ''' numbering at 7 and 8.
    ''' </summary>
    Proportional = Procentual
    Sensitive = 7
    SortByColoana = 8
End Enum

Public Enum enum_ValoriPreluateDinDeviz
    ''' <summary>
    ''' CheltuieliDirecte to valCheltuieliIndirecte take 5 to 9, past the four resource kinds. The
    ''' val aliases repeat only 1 to 4 and 6.
    ''' </summary>
    Material = 1
    Manopera = 2
    Utilaj = 3
    Transport = 4
    CheltuieliDirecte = 5
    MaterialBeneficiar = 6
    Total = 7
    indefinit = 8
    valCheltuieliIndirecte = 9
    valManopera = Manopera
    valMaterialBeneficiar = MaterialBeneficiar
    valMateriale = Material
    valTransport = Transport
    valUtilaj = Utilaj
End Enum


''' <summary>
''' Oferte, Contracte, Antemasuratoare and DevizGeneral use the same numbers, 1, 4, 8 and 9, as
''' in enum_tipuriColectii, so the two enums must change together.
''' </summary>
Public Enum enum_TipFereastraInvestitii
    Oferte = 1
    Contracte = 4
    Antemasuratoare = 8
    DevizGeneral = 9
    AntemasuratoareOferteContracte = 10
    ''' <summary>
    ''' Far above every collection number, so this kind matches no member of
    ''' enum_tipuriColectii.
    ''' </summary>
    ConfigurareSP = 123456
    ''' <summary>
    ''' 465461302 still fits the Int32 range of this enum's default Integer base type.
    ''' </summary>
    ModificPozitia = 465461302
    AchizitiiMateriale = Antemasuratoare
    ActeAditionale = Contracte
    ''' <summary>
    ''' Numbers outside 1, 4, 8 and 9 are not tied to enum_tipuriColectii by any reference here. For
    ''' example, AF and enum_tipuriColectii.sabloanepredefiniteinvestitiiAM are both 13, and either
    ''' can change without the other.
    ''' </summary>
    AF = 13
    AM = Antemasuratoare
    Annexa05 = 15
    Annexa08AM = 16
    Antemasuratori = Antemasuratoare
    AntemasuratoriAchizitieProiectare = Antemasuratoare
    AntemasuratoriMemorii = Antemasuratoare
    ArboreCheltuieli = 20
    BazaDePret = 21
    BazaDePreturi = 22
    ''' <summary>
    ''' BazeDePret takes enum_tipuriColectii.bazepret, 6. The other enum's constant widens to
    ''' Integer, so changing bazepret changes this value too.
    ''' </summary>
    BazeDePret = enum_tipuriColectii.bazepret
    CA = 24
    CalculRepFin = 25
    Capitol = 26
    Cheltuieli = Oferte
    ComparativInvestitii = 28
    complet = 29
    Constructii = 30
    Corectie = 31
    CorelareContract = 32
    DateInitiale = 33
    DateInitIntroducere = 34
    DateInitModificare = 35
    Decont = Contracte
    Decontare = Contracte
    Decontari = Contracte
    ''' <summary>
    ''' RapoarteDecontare is declared further down and resolves to Contracte, so all three names
    ''' here are 4.
    ''' </summary>
    DefinireCantitatiSituatiiPlata = RapoarteDecontare
    ''' <summary>
    ''' Deviz goes through Devize to AntemasuratoareOferteContracte, 10. OrganizareProiect and
    ''' Vizualizare are 10 as well.
    ''' </summary>
    Deviz = Devize
    Deviz_General = DevizGeneral
    DevizD = 41
    Devize = AntemasuratoareOferteContracte
    DevizeGeneraleObiectiveCorespondentaSF2011 = Contracte
    DG = DevizGeneral
    Echipamente = 45
    Echipamente_Devize = 46
    Echipamente_Investitii = 47
    edCorect = 48
    EnergieElectrica = 49
    Estimativ = Oferte
    Estimator = Oferte
    Executie = 52
    fDevizeGeneral = 53
    frmCentralizatorGeneral = 54
    FrmDeviz = 55
    frmRapoarte_Decont = 56
    FunctionareInstalatii = 57
    FurnizareEnElectrica = 58
    GestionareAntemasuratori = Antemasuratoare
    IERu_CLR = 60
    IERuIndicatori = 61
    IERuObiect = 62
    Income = Antemasuratoare
    Indicatoare = 64
    Indicatori = 65
    Indicatori_Old = 66
    InfoInvestitie = 67
    Investitie = 68
    Investitie_Antemasuratoare = Antemasuratoare
    Investitie_Decontari = Contracte
    Investitii = 71
    investitii_Decont = Contracte
    Investitii_Devize_Decont_cerere_contract = 73
    InvestitiiContractateDV00 = Contracte
    invObDev = 75
    Lista = 76
    ListeEchipamenteD = 77
    Locatii = 78
    Management = Oferte
    Modificari = 80
    NC = 81
    Nimic = 82
    Normal = 83
    Obiecte = 84
    Obiectiv = Oferte
    Oferta = 86
    Ofertare = Oferte
    OfertareDecontare = Oferte
    OrganizareProiect = AntemasuratoareOferteContracte
    oz_reviz = 90
    PlanuriImplementare = 91
    PreturiDinDeviz = 92
    PreturinDevizeDinInvestitii = 93
    ProjectManager = 94
    Propunere = 95
    Propuneri = 96
    RapoarteCentralizatoare = DevizGeneral
    RapoarteDecontare = Contracte
    SabloaneCentralizatoare = DevizGeneral
    searchingOnly = 100
    SerieNoua = 101
    Sinteza = 102
    structuraPropunereTemaProiectare = Oferte
    structuraZeroPreliminarii = Antemasuratoare
    SubcapitoleSabloane_DG = DevizGeneral
    TaxeConectare = 106
    template = 107
    VectoriDeviz = Contracte
    Vizualizare = AntemasuratoareOferteContracte
End Enum

Public Enum enum_TipLista As Long
    ''' <summary>
    ''' Materiale is 1 and Utilaje is 3, which leaves 2 without a name. Nedefinit, declared last, is
    ''' 0, the default value.
    ''' </summary>
    Materiale = 1
    Utilaje = 3
    enum_TipLista_Materiale = Materiale
    enum_TipLista_Utilaje = Utilaje
    ListaMateriale = Materiale
    ListaResurse = Materiale
    ListaUtilaje = Utilaje
    LM = Materiale
    LU = Utilaje
    Nedefinit = 0
End Enum

Public Enum enum_TipFormatare

    [bool] = 0
    intreg = 1
    dec = 2
    dublu = 3
    sir = 4
    data = 5
    DataPentruSql = data
    DB_Num = [bool]
    formatDataSql = data
End Enum

Public Enum enum_TipEditor As Long
    ''' <summary>
    ''' Every member with its own number carries its position in the list, aliases included.
    ''' CheltuialaSablonDeviz is the tenth member and 10; Centralizator is the 140th and 140. A
    ''' member appended at the end keeps the pattern with 141.
    ''' </summary>
    Deviz = 1
    Decont = 2
    BazaDePret = 3
    Antemasurator = 4
    ''' <summary>
    ''' Every alias in this enum resolves to one of the first four values, so a check for Deviz also
    ''' holds for Release, NewItem and ProiectPM. EditareDevizGeneral resolves to Deviz, 1, not
    ''' DevizGeneral, 39.
    ''' </summary>
    AM = Antemasurator
    anexaMemorand = Antemasurator
    Antemasuratoare = Antemasurator
    AntemasuratoareNoua = Antemasurator
    BazaPret = BazaDePret
    CheltuialaSablonDeviz = 10
    Comparatii = 11
    Comparativ_Investitii = 12
    ConsSD = 13
    Contract = Decont
    DE = Deviz
    Decont_denominalizat = Decont
    Decontare = Decont
    Decontare_Live_Form = 18
    Decontare_Live_SubForm = 19
    Decontari = Decont
    DecontFinal = Decont
    DecontGeneral = 22
    DecontN2N = Decont
    DecontNou = Decont
    Deviz_2012 = Deviz
    Deviz_decontare = 26
    Deviz_Executie = Deviz
    Deviz_Fundamentare = Deviz
    deviz_indicatori = 29
    Deviz_ListaDecontari = Decont
    Deviz_Oferta = Deviz
    Deviz_refacturare = 32
    Deviz_STAS = 33
    Deviz_STAS_incadrare = 34
    DevizDeAplicat = 35
    DevizDeviz = 36
    Devize = 37
    Devize_Sumar = Decont
    DevizGeneral = 39
    DevizInvestitii = 40
    DevizLucrari = Deviz
    DevizNou = Deviz
    DevizOferta = 43
    devizOfertaSheet = Deviz
    devizOfertaSheetConstr = BazaDePret
    devizOfertaSheetStoc = Decont
    DevizS = Antemasurator
    DF = Decont
    ecDecont = Decont
    ecDeviz = Deviz
    ecDevizFinal = 51
    ecOferta = 52
    ED_Deviz = Deviz
    ED_Suplimente = Decont
    EdBpResursa = 55
    edCorect = 56
    edDecont = Decont
    EdDevizOf = 58
    Editabil = Deviz
    EditareAvizAprov = 60
    EditareDecont = Decont
    EditareDecont0_incarcare = Decont
    EditareDevizGeneral = Deviz
    EDITOR_Actualizare_AM = Antemasurator
    EDITOR_Actualizare_Deviz = Decont
    EDITOR_Baza_de_date = Antemasurator
    EDITOR_Decont_AM = Antemasurator
    Editor_Decontare = Decont
    EDITOR_DEVIZ = Deviz
    EDITOR_Deviz_la_terminarea_investitiei_AM = Antemasurator
    EditorDecontare = Decont
    enum_ENewFileFromDevizGeneral = 72
    Estimativ = Deviz
    Estimator_Deviz = Deviz
    ET_Antemasuratoare = Antemasurator
    ET_Catalog = 76
    ET_Deviz = Deviz
    FdM = 78
    firma = 79
    FisaArticol = 80
    frmBP = BazaDePret
    frmLista_Deviz = 82
    frmLR = 83
    frmProfile = 84
    GeneratorAutomatDevize = Deviz
    Lista = 86
    ListaAntemasuratoare = Antemasurator
    ListaBazaPret = BazaDePret
    ListaDecont = Decont
    ListaDecont_2012 = Decont
    ListaDeconta = Decont
    ListaDeviz = Deviz
    ListaManopera_2012 = 93
    ListaMateriale_2012 = Deviz
    ListaMaterialeSiManoperaPentruDecont = 95
    listaPreturiOferta = 96
    listaPreturiOfertaCentralizator = 97
    ListaUtilaj_2012 = 98
    Liste_cumparareMateriale = 99
    Liste_decontareMateriale = Decont
    ListeMultiview = 101
    ListeSingleView = 102
    LPP_Decont = 103
    lucrariObligatoriiDeviz = 104
    Manopera = 105
    Materiale = 106
    Meniu = 107
    NewItem = Deviz
    Normal = 109
    NotaDeComanda = 110
    NoValuePath = 111
    NumaiCitire = Decont
    Oferta = 113
    ofertaFurnizor = 114
    Ofertare = 115
    OfertareMateriale = 116
    Oferte = 117
    PretReferinta = 118
    ProiectPM = Deviz
    Realizari = 120
    Referinta = 121
    Release = Deviz
    Resurse = 123
    RetetarPrestatie = 124
    rezumatDecont = 125
    sabloanDeviz = 126
    SablonResurse = 127
    Sinteza = 128
    situatie = Decont
    situatii_plata_proiect = Decont
    Situratie = Decont
    Stoc = 132
    StructuraDevizeSeparate = Deviz
    structuri = 134
    structuriDeviz = 135
    StucturaLista = 136
    TehnologieGigant = 137
    tip_Deviz_ValoricCheltuieli = Decont
    Totaluri = Decont
    Centralizator = 140
End Enum

''' <summary>
''' Material to Transport are 1 to 4, as in enum_ValoriPreluateDinDeviz and
''' enum_tabDeschisListaResurse, while enum_tipResursaImportata counts the same kinds from 0.
''' [Enum].GetValues returns these members sorted by value, not in the order they are declared.
''' </summary>
Public Enum enum_TipResursaSelectat As Long
    Material = 1
    Manopera = 2
    Utilaj = 3
    Transport = 4
    ListaResurse = 5
    ''' <summary>
    ''' Articol, 0, is declared after the 1 to 5 block. A field left at its default therefore holds
    ''' Articol, the number its aliases Norma, Varianta and Normativ share.
    ''' </summary>
    Articol = 0
    FormulaCalculCantitateAM = 8
    NormaCompusa = 10
    OfertaMaterial = 11
    OfertaUtilaj = 12
    ArticolGeneric = 13
    StafiuFizicAM = 14
    ''' <summary>
    ''' The numbers 7, 9 and 15 to 19 have no member. Indicator and Capitol resume at 20 and 21, and
    ''' Echipament, declared after them, fills 6.
    ''' </summary>
    Indicator = 20
    Capitol = 21
    Echipament = 6
    Articol_Deviz = Articol
    Articol_generic = ArticolGeneric
    ArticolCalculat = 22
    ArticolCatalog = 23
    Articole = Articol
    ArticolLibrarie = 24
    Capitole = Capitol
    catManopera = 25
    catMateriale = 26
    catTransport = 27
    catUtilaj = 28
    DevArt = 29
    devizAntemasuratoare = 30
    devizOferta = 31
    dM = 32
    dT = 33
    echipamente = Echipament
    Fraht = 34
    grupResursaSimpla = 35
    Indicatoare = Indicator
    Informatii = 36
    Label = 37
    liniePremasuratoare = 38
    lista = ListaResurse
    ListaManopera = 39
    ListaMateriale = 40
    ListaText = 41
    ListaTransport = 42
    ListaUtilaje = 43
    Liste = ListaResurse
    ListeResurse = ListaResurse
    Man = Manopera
    ManoperaCalificata = Manopera
    ''' <summary>
    ''' ManoperaNorma resolves to Articol, 0, while ManoperaCalificata and ManoperaTehnologica
    ''' resolve to Manopera, 2.
    ''' </summary>
    ManoperaNorma = Articol
    ManoperaPersonal = Manopera
    ManoperaProprie = 47
    ManoperaSpecifica = 48
    ManoperaTehnologica = Manopera
    ManopereSelectat = 50
    materia_prima = 51
    MaterialCatalog = 52
    Materiale = Material
    Materiale_ListaMateriale = 53
    MaterialeSelectat = 54
    MaterialeTehnologice = Material
    MaterialEx = 56
    MaterialOferta = OfertaMaterial
    MaterialTehnologic = Material
    NC = NormaCompusa
    NCCalculat = 58
    Neprecizat = 59
    ''' <summary>
    ''' none names [Nothing], which is declared at the end, so it is -1, the only negative value.
    ''' Nothing is a Visual Basic keyword and needs brackets as a member name.
    ''' </summary>
    none = [Nothing]
    Norma = Articol
    NORMA_COMPUSA = NormaCompusa
    Normativ = Articol
    Norme = 63
    norme_compuse = NormaCompusa
    NormeCompuse = NormaCompusa
    nuDevArt = 64
    nuDM = 65
    nuDU = 66
    orar = 67
    premateriale = Material
    prematerialeweb = 69
    Red = 70
    resursa_Manopera = Manopera
    resursa_Materiale = Material
    resursa_Transp = Transport
    resursa_Utilaje = Utilaj
    resursaManopera = Manopera
    resursaMaterial = Material
    ResursaOferta = 71
    resursaTransport = Transport
    resursaUtilaj = Utilaj
    ResursDiverse = ListaResurse
    RetetaVarianta = Articol
    Sarcina = 74
    Subcapitol = 75
    TastaCapitol = 76
    TermenAfiliati = 77
    TermenBirouri = 78
    TermenFurniz = 79
    TermenLat = 80
    TermenSantiere = 81
    titluNivel1 = 82
    titluNivel10 = 83
    titluNivel2 = 84
    titluNivel3 = 85
    titluNivel4 = 86
    titluNivel5 = 87
    titluNivel6 = 88
    titluNivel7 = 89
    titluNivel8 = 90
    titluNivel9 = 91
    ToateResurseleSelectat = 92
    TotalManopera = 93
    TotalMateriale = 94
    TR_Materiale = Material
    TransportFrah = Fraht
    TransportSelectat = 97
    Transporturi = Transport
    TransportUtilaj = Transport
    TRS_ARTICOLGENERIC = ArticolGeneric
    TRS_MANOPERA = Manopera
    TRS_MATERIAL = Material
    ''' <summary>
    ''' TRS_STADIUFIZIC and VariantaSubFirma both resolve to StafiuFizicAM, 14.
    ''' </summary>
    TRS_STADIUFIZIC = StafiuFizicAM
    TRS_TRANSPORTTEHNOLOGIC = 99
    TRS_UTILAJ = Utilaj
    UtilajCatalog = 100
    Utilaje = Utilaj
    UtilajeSelectat = 101
    UtilajEx = 102
    UtilajOferta = OfertaUtilaj
    Utl = 103
    Varianta = Articol
    VariantaDeviz = 105
    VariantaGeneric = ArticolGeneric
    VariantaSubFirma = StafiuFizicAM
    Variante = Articol
    VarianteBUF = Articol
    [Nothing] = -1
End Enum

''' <summary>
''' Values 0 to 5 follow declared order with no gaps. A comparison such as value &gt; Capitol
''' therefore picks Articol, Varianta and NormaCompusa.
''' </summary>
Public Enum enum_TipNorma
    Colectie = 0            ' set de date care provine de la iSDP
    Indicator = 1
    Capitol = 2
    Articol = 3
    Varianta = 4
    NormaCompusa = 5

End Enum

''' <summary>
''' Numbering styles 0 to 4. numere, 0, is the value of a field left unset.
''' </summary>
Public Enum enum_WBS
    numere = 0
    litere_mici = 1
    litere_mari = 2
    cifre_romane_mici = 3
    cifre_romane_mari = 4
End Enum

''' <summary>
''' Distinct values lie in 0 to 23 and 30 to 48. 24 to 29 have no member, nor do some numbers in the
''' upper span, such as 34 and 39.
''' </summary>
Public Enum enum_tipuriDialog

    denumire = 0
    pozitie = 1
    simbol = 2
    investitiiMultiple = 3
    obiecteMultiple = 4
    devizeMultiple = 5
    colectieContracte = 6
    colectieFiseTehnice = 7
    colectieNote = 8
    notaSubsol = 9
    nouCapitolCentralizare = 10
    nouSubcapitolCentralizare = 11
    modCentralizator = 12
    modCapitolCentralizare = 13
    modSubcapitolCentralizare = 14
    pozaNoua = 15
    modificarePoza = 16
    denumirevalparam = 17
    modificWBS = 18
    colectieOferte = 19
    investitia = 20
    obiectul = 21
    investitiaContr = 22
    obiectulContr = 23
    ''' <summary>
    ''' AddImagine points at DIALOG_ADAUGARE_IMAGINE_RAPORT, declared three lines later, which
    ''' points at pozaNoua, so all three are 15.
    ''' </summary>
    AddImagine = DIALOG_ADAUGARE_IMAGINE_RAPORT
    DIALOG_ACTUALIZARE_PRET_GENERAL = modificWBS
    DIALOG_ADAUGARE_DEVIZE = devizeMultiple
    DIALOG_ADAUGARE_IMAGINE_RAPORT = pozaNoua
    DIALOG_ADAUGARE_INVESTITII = investitiiMultiple
    DIALOG_ADAUGARE_OBIECTE = obiecteMultiple
    DIALOG_COLECTII_DEVIZE_INVESTITII = 30
    DIALOG_COLECTII_DEVIZE_OBIECTE = 31
    DIALOG_COLECTII_INVESTITII = 32
    DIALOG_COLECTII_OBIECTE = 33
    DIALOG_DENUMIRE_CAPITOL = nouCapitolCentralizare
    DIALOG_DENUMIRE_CATEGORIE = 35
    DIALOG_DENUMIRE_CENTRALIZATOR = 36
    DIALOG_DENUMIRE_COLECTIE = 37
    DIALOG_DENUMIRE_NOTA = 38
    DIALOG_DENUMIRE_SET = denumirevalparam
    DIALOG_DENUMIRE_SUBCAPITOL = nouSubcapitolCentralizare
    DIALOG_DENUMIRE_SUBCATEGORIE = 41
    DIALOG_MODIFICARE_COLECTIE = 42
    DIALOG_MODIFICARE_DENUMIRE = denumire
    DIALOG_MODIFICARE_IMAGINE_RAPORT = modificarePoza
    DIALOG_MODIFICARE_POZITIE = pozitie
    DIALOG_MODIFICARE_SIMBOL = simbol
    DIALOG_NOUA_LUCRARI_ANEXA = 47
    DIALOG_TIP_GENERAL = 48
    dialognp0001 = DIALOG_DENUMIRE_SET
    editText = DIALOG_DENUMIRE_SET
    ModifImagine = DIALOG_MODIFICARE_IMAGINE_RAPORT
    MutarePozitie = DIALOG_MODIFICARE_POZITIE
    SchimbaTextNod = DIALOG_MODIFICARE_DENUMIRE
    ''' <summary>
    ''' TextSimbol resolves through DIALOG_ACTUALIZARE_PRET_GENERAL to modificWBS, 18. txtBox and
    ''' MutarePozitie resolve through DIALOG_MODIFICARE_POZITIE to pozitie, 1.
    ''' </summary>
    TextSimbol = DIALOG_ACTUALIZARE_PRET_GENERAL
    txtBox = DIALOG_MODIFICARE_POZITIE
End Enum

''' <summary>
''' Value 2 has no member.
''' </summary>
Public Enum enum_tipuriColectii
    ''' <summary>
    ''' Values start at 1, so a field of this type left at its default holds 0, which has no member.
    ''' </summary>
    oferte = 1
    arhiva = 3
    contracte = 4
    recycle = 5
    bazepret = 6
    centralizatoare = 7
    antemasuratoare = 8
    devizgeneral = 9
    sabloanedevizgeneral = 10
    rapoartediverse = 11
    sabloanepredefiniteinvestitii = 12
    sabloanepredefiniteinvestitiiAM = 13
    ''' <summary>
    ''' antemasuratori and SablonProiect_AnexaHG are 8, and Oferta and SablonProiect_Obisnuit are 1.
    ''' snapshot and InvestitiiCheltuieliBirouProiectare are 12, the number colSrcCtor.cnmSablon
    ''' also takes.
    ''' </summary>
    antemasuratori = antemasuratoare
    atasatSecundar = 15
    axRamase = bazepret
    BazaPret = bazepret
    BazeDePret = bazepret
    Bifate = 19
    ''' <summary>The sample project's kind that the reporting options' preview looks for: the one the upgrade's removal of the earlier sample names Deviz.</summary>
    Capitol = Deviz
    CentralizatorDeCosturi = 21
    Colectia_de_obiecte = 22
    ColectieResurse = 23
    ColectieVarianteStructuriDeviz = 24
    coleEchipamente = 25
    CosturiStructura = 26
    DB_server = 27
    Decont = contracte
    decontare = contracte
    DECONTARI = 30
    ''' <summary>The estimates' kind in Structura.TipColectie, one with enum_TipColectie.Deviz: the centralised estimates' 7 of UtilInv's collection filter.</summary>
    Deviz = centralizatoare
    Devize = 32
    DevizeSimple = contracte
    enumColectieInvestitii = 34
    Investitie = 35
    Investitii = 36
    InvestitiiCheltuieliBirouProiectare = sabloanepredefiniteinvestitii
    InvestitiiVenitBirouProiectare = sabloanepredefiniteinvestitiiAM
    Liniar = 39
    ListaEchipamente = 40
    ListaPreturi = 41
    Lucrari = 42
    Lucrari_de_executii = 43
    ManopereStructura = 44
    Meniuri = 45
    NiciunaDinColectiile__PrestabiliteInUtilitare__ = 46
    nn_deviz = 47
    Oferta = oferte
    ofertare = 49
    Planuri_de_implementare = 50
    pretActual = 51
    ProgramAchizitie = 52
    ProgramAsigurare = 53
    ProiectPreview = 54
    Propuneri = 55
    RapoarteDeviz = contracte
    Release = 57
    ReleaseOferta = 58
    SablonProiect_AnexaHG = antemasuratoare
    SablonProiect_Obisnuit = oferte
    Sinteza = 61
    sirCalcul = 62
    snapshot = sabloanepredefiniteinvestitii
    Studiu = 64
    SubFolder = 65
    ''' <summary>The template structures' sample project, as the upgrade's removal of the earlier sample names it.</summary>
    TehnologieSablon = ProiectPreview
End Enum

''' <summary>
''' No explicit values: members take 0 to 8 in the order they are declared, so inserting or
''' reordering a member renumbers every member after it.
''' </summary>
Public Enum enum_tipContinut_fisier_arhiva
    Oferte
    Indicatoare
    Indici
    Recapitulatie
    resurse_materiale
    resurse_manopera
    resurse_utilaj
    resurse_transport
    resurse_liseresurse
    ''' <summary>
    ''' indicator is set to 9, one past resurse_liseresurse, and pretObiect takes 10. The remaining
    ''' names are aliases of the first nine members.
    ''' </summary>
    indicator = 9
    indicatori = Indicatoare
    info_oferta = Oferte
    lista_resurse = resurse_liseresurse
    manopera = resurse_manopera
    materiale = resurse_materiale
    pretObiect = 10
    transport = resurse_transport
    utilaj = resurse_utilaj
End Enum

Public Enum enum_pornireInitialaListeResurse As Long
    ''' <summary>
    ''' materialOfertare, 11, stands apart from the run that follows.
    ''' </summary>
    materialOfertare = 11

    ''' <summary>
    ''' 101 to 150 are used once each in declared order, fifty members with no gaps, ending at
    ''' ULTIMUL_TAB_DESCHIS. A member appended at the end in sequence would take 151.
    ''' </summary>
    materialDecontare_decontK = 101
    materialDecontare_decontCAEN = 102
    materialDecontare_decontarePretAchizitie = 103
    materialDecontare_decontarePretNeactualizat = 104
    materialDecontare_decontareCursEuro = 105
    ActualizareConsum = 106
    Antemasuratoare = 107
    BazaPret = 108
    BazaPret_3_Preturi = 109
    BazaPret_4_PreturiRealizatDecont = 110
    BazaPret_4_Realizat = 111
    BazaPret_4_RealizatDeCalculat = 112
    BazaPret_4_RealizatSituatiiPlata = 113
    BazaPret_4_RetineriFaraGarantie = 114
    Breviar = 115
    Breviar_DescarcaOferte = 116
    Contract = 117
    Decont = 118
    decontDinOfertare = 119
    DeschidereInitialaListaResurse_PENSIUNI = 120
    Deviz = 121
    Deviz_explicativ_Subcontract = 122
    Deviz_general = 123
    Deviz_Manopera = 124
    Deviz_Materiale = 125
    Deviz_Utilaje = 126
    ExecutieSimplificata = 127
    frmLstAchizitii = 128
    frmLstDeviz = 129
    frmLstPrestari = 130
    frmLstReceptii = 131
    frmLstTransport = 132
    frmLstUtilaj = 133
    FromActualizareK1 = 134
    FromActualizareK2 = 135
    FromActualizareK3 = 136
    Manopera_Min = 137
    Manopera_Min_Max = 138
    Manopera_Min_NA_Max = 139
    Oferta = 140
    Punctuala = 141
    PunctualaFiltrata = 142
    PunctualaFiltrataStructuraCurenta = 143
    RE_Deviz = 144
    Recalculeaza_manopere = 145
    Recalculeaza_utilaje_si_transport = 146
    Revizuire = 147
    Sintetic = 148
    Situatii = 149
    ULTIMUL_TAB_DESCHIS = 150
End Enum
''' <summary>
''' Implicit values: Singulara is 0 and Multipla is 1.
''' </summary>
Public Enum enum_TipEditareGrid
    Singulara
    Multipla
    ColoanaTot = 2
    Edit = 3
    ''' <summary>
    ''' Editabil names Valoare, which is declared at the end, so it is 8. The numbers 4 and 7 have
    ''' no member.
    ''' </summary>
    Editabil = Valoare
    EditareCoeficienti = 5
    Multi = Multipla
    Normal = 6
    Read_Only = ColoanaTot
    SelectieMultipla = Multipla
    SelectieSimpla = Singulara
    [Single] = Singulara
    Valoare = 8
End Enum

''' <summary>
''' Tipul aciunii de adugare resurs
''' </summary>
''' <remarks>Armonizat cu continutul din PU.pron_editare_resursa</remarks>
Public Enum enum_TipAdaugareResursa
    ''' <summary>
    ''' Values 2 and 3 have no member.
    ''' </summary>
    AdaugareInDeviz = 0
    InlocuireInDeviz = 1
    AdaugareInReteta = 4
    AdaugareResursaDinLista = 5
    AdaugareInNormaCompusa = 6
    InserareInNormaCompusa = 7
    InlocuireInNormaCompusa = 8
    AdaugareInDictionar = 9
    AdaugareInBazaPret = 10
    InlocuireMaterialInListaPreturi = 11
    InlocuireManoperaInListaPreturi = 12
    InlocuireUtilajInListaPreturi = 13
    InlocuireTransportInListaPreturi = 14
    IncadrareArticolGeneric = 15
    InlocuireArticolDinInvestitie = 16

    InlocuireInReteta = 17

    ''' <summary>
    ''' _None is 18. After it the numbers climb to 87, with gaps where aliases stand; for example,
    ''' 20, 23 and 26 have no member.
    ''' </summary>
    _None = 18
    AdaugareCuCautareRapida = 19
    AdaugareCuCautareRapidaReteta = AdaugareInReteta
    AdaugareDeviz = AdaugareInDeviz
    AdaugareFoto3D = 21
    AdaugareImagini = 22
    AdaugareNew = AdaugareInReteta
    AdaugareOferteResurse = 24
    AdaugareResursaDeviz = AdaugareInDeviz
    AdaugareResursaDictionar = AdaugareInDictionar
    AdaugareResursaInteroghetor = 25
    AdaugareResursaLista = AdaugareResursaDinLista
    AdaugareResursaNormaCompusa = AdaugareInNormaCompusa
    AdaugareRetetaInVariantaCompozitie = InlocuireInReteta
    AdaugareSimpla = 27
    Add_ArticolBP = AdaugareInBazaPret
    Add_ArticolDictionar = AdaugareInDictionar
    Add_NormaCompusa_Resursa = AdaugareInNormaCompusa
    Add_Reteta_Resursa = AdaugareInReteta
    Add_Reteta_Resursa_DraguInloc = InlocuireInReteta
    Articol = AdaugareInBazaPret
    cauta_produs_in_listaproduse = 30
    CautareResursa = AdaugareInDictionar
    ComparativDeviz = 32
    ComparativInvest = 33
    containerIncadDeviz = 34
    containerIncadrarePoz = 35
    CopieDinDataGridView = 36
    DevAntArt = 37
    DevAntPam = 38
    Deviz = 39
    GestionareResurse = AdaugareInBazaPret
    IESIRE = 41
    Incadrare = IncadrareArticolGeneric
    INCADRARE_ARTICOL_GENERIC_din_DicGenMat = 43
    Incadrare_R = IncadrareArticolGeneric
    Inlocuire = InlocuireInDeviz
    Inlocuire_AM = InlocuireInDeviz
    InlocuireFoto3D = 47
    InlocuireInOferte = InlocuireArticolDinInvestitie
    InlocuireManopera = InlocuireManoperaInListaPreturi
    InlocuireMaterial = InlocuireMaterialInListaPreturi
    InlocuireResursaDeviz = InlocuireInDeviz
    InlocuireResursaInteroghetor = 51
    InlocuireResursaNew = InlocuireInReteta
    InlocuireResursaNormaCompusa = InlocuireInNormaCompusa
    InlocuireTransport = InlocuireTransportInListaPreturi
    InlocuireUtilaj = InlocuireUtilajInListaPreturi
    Inserare_in_NormaCompusa = InserareInNormaCompusa
    InserareResursaInteroghetor = 55
    ListaResurse = 56
    Liste = 57
    ''' <summary>
    ''' These names resolve by number only: manopera and Utilaj are 13, materiale is 12, Material
    ''' and Norma_compusa are 11, utilaje and Transport are 14, and transporturi is 15.
    ''' </summary>
    manopera = InlocuireUtilajInListaPreturi
    Material = InlocuireMaterialInListaPreturi
    materiale = InlocuireManoperaInListaPreturi
    ModificareLista = 61
    Neincarcat = AdaugareInDeviz
    Norma_compusa = InlocuireMaterialInListaPreturi
    OfertaPart = 64
    ouNC = InlocuireArticolDinInvestitie
    PONTAJ_LUCRARI = 66
    PRET_MANOPERA = 67
    PRETMATERIAL = 68
    PRETTRANSPORT = 69
    ReinlocuireManopera = InlocuireManoperaInListaPreturi
    ReinlocuireMaterial = InlocuireMaterialInListaPreturi
    Replace_Articol_RezumatInvestitie = InlocuireArticolDinInvestitie
    Replace_Deviz_Resursa = InlocuireInDeviz
    Replace_NormaCompusa_Resursa = InlocuireInNormaCompusa
    Replace_ResursaManoperaListaPreturi = InlocuireManoperaInListaPreturi
    Replace_ResursaMaterialListaPreturi = InlocuireMaterialInListaPreturi
    Replace_ResursaTransportListaPreturi = InlocuireTransportInListaPreturi
    Replace_ResursaUtilajListaPreturi = InlocuireUtilajInListaPreturi
    resursa = AdaugareInDictionar
    RESURSA_UTILIZATA_IN_MANOPERA = 73
    RETETA = 74
    RETETA_LUCRARE_FAVORITA = 75
    RETETA_UTILAJ = 76
    selectieArticol = 77
    SelectieImagini = 78
    selectieIncadrare = IncadrareArticolGeneric
    selectieInlocuire = InlocuireInDeviz
    selectieResursaCuCantitate = 81
    Transport = InlocuireTransportInListaPreturi
    transporturi = IncadrareArticolGeneric
    TUTURORORESURSELOR = 84
    Utilaj = InlocuireUtilajInListaPreturi
    UTILAJ_MANOPERA_PONTAJ_ECHIPE = 86
    UTILAJ_MANOPERA_PONTAJ_LUCRARI = 87
    utilaje = InlocuireTransportInListaPreturi
End Enum

Public Enum enum_domeniuBD
    ''' <summary>
    ''' Surse is 0, the default of a field of this type.
    ''' </summary>
    Surse = 0
    Investitii = 1
    Oferte = 2
End Enum

Public Enum enum_tabDeschisListaResurse As Long
    ''' <summary>
    ''' Numbers 1 to 4 match enum_tipResursa. 5 is fraht here, while 5 in enum_TipResursaSelectat is
    ''' ListaResurse, so the two enums agree only up to 4.
    ''' </summary>
    material = 1
    manopera = 2
    utilaj = 3
    transport = 4
    fraht = 5
    frat = fraht
    ManoperaResursa = manopera
    Materiale = material
    MaterialeFavorite = material
    TarifeUtilaj = utilaj
    Transporturi = transport
    Utilaje = utilaj
End Enum

Public Enum enum_tipCategorieOferteSauNorme
    ''' <summary>
    ''' Necunoscut is 4 and Recapitulatie_Neconforma, declared last, is 6. The oferte_ names are
    ''' aliases of 0 and 1.
    ''' </summary>
    constructii = 0
    instalatii = 1
    indicator = 2
    Indici = 3
    Necunoscut = 4
    Norme = 5
    oferte_constructii = constructii
    oferte_instalatii = instalatii
    Recapitulatie_Neconforma = 6
End Enum

''' <summary>
''' Neactualizat is 3 although it is declared after ActualizatIndividual, which is 4. In numeric
''' order the members run 0, 1, 2, 3, 4.
''' </summary>
Public Enum enum_tipDecont As Long
    ''' <summary>
    ''' ActualizatEuro is 0, so a field left at its default holds it, together with its aliases
    ''' oferta, Euro and deviz_oferta_finala.
    ''' </summary>
    ActualizatEuro = 0
    ActualizatPolinomial = 1
    ActualizatCAEN = 2
    ActualizatIndividual = 4
    Neactualizat = 3
    Achizitii = 5
    Actualizare = 6
    ActualizareCAEN = ActualizatCAEN
    ActualizareCursEuro = ActualizatEuro
    ActualizarePolinomiala = ActualizatPolinomial
    ActualizatCurs = ActualizatEuro
    ActualizatHG = ActualizatCAEN
    ActualizatPretAchizitie = ActualizatIndividual
    caen = ActualizatCAEN
    CERERE_FURNIZARE_EURO_DIFERENTA_CURS = ActualizatEuro
    CERERE_FURNIZARE_POLINOM_AM = ActualizatPolinomial
    CERERE_FURNIZARE_POLINOM_CAEN = ActualizatCAEN
    CERERE_FURNIZARE_REDISTRIBUIRI_IN_FRONT = Neactualizat
    CERERE_FURNIZARE_SUPLIMENTUL_DE_FRONT_pomp = Neactualizat
    ''' <summary>
    ''' After Actualizare, 6, each member with its own number takes its position in the list minus
    ''' one. Decontare is the 20th member and 19; Utilaj is the 47th and 46.
    ''' </summary>
    Decontare = 19
    decontEur = ActualizatEuro
    deviz_fara_oferta = Neactualizat
    deviz_oferta = ActualizatPolinomial
    deviz_oferta_capitol = ActualizatCAEN
    deviz_oferta_finala = ActualizatEuro
    dInstalatii = Neactualizat
    Euro = ActualizatEuro
    Manopera = 27
    Manopera_Utilaj = 28
    Material = 29
    oferta = ActualizatEuro
    polin = ActualizatPolinomial
    Polinomial = ActualizatPolinomial
    Polinomica = ActualizatPolinomial
    Prestari = 34
    Pret_CAEN = ActualizatCAEN
    Pret_Euro = ActualizatEuro
    Pret_fix = Neactualizat
    Pret_Polinomial = ActualizatPolinomial
    PretFerm = Neactualizat
    realizat = ActualizatPolinomial
    Receptii = 41
    Subcontractant_Mat = 42
    suplimentar = 43
    TOATE = 44
    Transport = 45
    Utilaj = 46
End Enum

''' <summary>
''' Column codes are 1001 to 1007 and direction codes 2001 and 2002, so the thousands digit
''' tells a column from a direction.
''' </summary>
Public Enum enum_ColoanaOrdonare As Long
    Ordonat_Pozitie_articol_in_deviz = 1001
    Ordonat_Simbol_articol = 1002
    Ordonat_Denumire_articol = 1003
    Ordonat_Cantitate_articol = 1004
    Ordonat_Cantitate_reteta = 1005
    Ordonat_Cantitate_totala = 1006
    Ordonat_Unitate_de_masura = 1007

    Ordonat_Ascendent = 2001
    Ordonat_Descendent = 2002

    ''' <summary>
    ''' From 2003 on, each member takes the next number in declared order up to 2027. No value in
    ''' this enum repeats another.
    ''' </summary>
    Cant_In_Articol = 2003
    Cantitate_Articol = 2004
    Cantitate_Totala = 2005
    Crescator = 2006
    Denumire = 2007
    Descrescator = 2008
    Materiale_Denumire = 2009
    Materiale_Simbol = 2010
    materiale_UM = 2011
    Ordonat_Cantitate = 2012
    Ordonat_Cod_Resursa = 2013
    Ordonat_Crescator = 2014
    Ordonat_Descrescator = 2015
    Ordonat_Material_Utilaj_Manopera = 2016
    Ordonat_Materiale = 2017
    Ordonat_Pozitie = 2018
    Ordonat_Utilaje = 2019
    Ordonat_Valori = 2020
    Pozitie = 2021
    PozitieInDeviz = 2022
    Simbol = 2023
    Special_CantitateArticol = 2024
    Special_CantitateInArticol = 2025
    Special_CantitateTotal = 2026
    Unitate_Masura = 2027
End Enum

''' <summary>
''' Numbered 1 to 12 like DateTime.Month, so a month number converts directly.
''' </summary>
Public Enum enum_Lunile
    ''' <summary>
    ''' CType(Date.Today.Month, enum_Lunile) always lands on a member. 0, the value of a field left
    ''' unset, has no month.
    ''' </summary>
    Ianuarie = 1
    Februarie = 2
    Martie = 3
    Aprilie = 4
    Mai = 5
    Iunie = 6
    Iulie = 7
    August = 8
    Septembrie = 9
    Octombrie = 10
    Noiembrie = 11
    Decembrie = 12
End Enum

''' <summary>
''' Moving up lowers the position by 1, the reverse sign of enum_tipIncrenentare.
''' </summary>
Public Enum enum_MutarePozitie
    UP = -1
    DOWN = 1
    Back = UP
    dupa = DOWN
    Forward = DOWN
    inainte = UP
    Jos = DOWN
    ''' <summary>
    ''' JosSus and SusJos, 2 and 3, are the only values here that are not a step of one.
    ''' </summary>
    JosSus = 2
    MutarePozitieJos = DOWN
    MutarePozitieSus = UP
    Sus = UP
    SusJos = 3
End Enum

''' <summary>
''' Resource kinds numbered 1 to 4 as in enum_TipResursaSelectat and enum_ValoriPreluateDinDeviz.
''' </summary>
Public Enum enum_tipResursa
    ''' <summary>
    ''' There is no 0 member, so a field left unset has no name, whereas 0 in
    ''' enum_TipResursaSelectat is Articol.
    ''' </summary>
    Material = 1
    Manopera = 2
    Utilaj = 3
    Transport = 4
End Enum

''' <summary>
''' The special entries of a report folder, stored as codFisier, take the codes of the matching
''' enum_NivelFisier members.
''' </summary>
Public Enum enum_FisiereDosarRaportare_TipFisier As Long
    ''' <summary>
    ''' The values are 5001, 6001, 7001 and 8001. Changing those enum_NivelFisier members changes
    ''' these values with them.
    ''' </summary>
    Imagine = enum_NivelFisier.ImaginiDosarRaportare
    SaltInPagina = enum_NivelFisier.SeparatorSaltInPagina
    PaginaAlba = enum_NivelFisier.PaginaAlba
    Cuprins = enum_NivelFisier.Cuprins
End Enum

''' <summary>
''' Structura.TipColectie values; the kinds shared with enum_tipuriColectii keep its numbers.
''' </summary>
Public Enum enum_TipColectie
    ''' <summary>
    ''' Oferta, 1, is the lowest positive member; no member is 0 or 2.
    ''' </summary>
    Oferta = enum_tipuriColectii.oferte
    Arhiva = enum_tipuriColectii.arhiva
    Contract = enum_tipuriColectii.contracte
    Recycle = enum_tipuriColectii.recycle
    Antemasuratoare = enum_tipuriColectii.antemasuratoare
    Deviz_General_Recapitulatie = enum_tipuriColectii.devizgeneral
    Deviz = enum_tipuriColectii.centralizatoare
    Lista = enum_tipuriColectii.sabloanedevizgeneral
    Oferta_Deviz = enum_tipuriColectii.bazepret
    Arhiva_Oferte = enum_tipuriColectii.sabloanepredefiniteinvestitii
    Arhiva_Antemasuratoare = enum_tipuriColectii.sabloanepredefiniteinvestitiiAM
    Deviz_Centralizator_NCS = enum_tipuriColectii.rapoartediverse
    ''' <summary>
    ''' Locatie is the literal 3, the same as Arhiva, and General below is 5, the same as Recycle.
    ''' By value, Locatie cannot be told from Arhiva, nor General from Recycle.
    ''' </summary>
    Locatie = 3
    General = 5
    ' Indicators keep their collections in ColectiiIndicatoare, not in Structura: no structure has this type.
    Indicator = -1
End Enum

''' <summary>
''' Structura.Nivel values of the investment tree; the levels shared with enum_NivelStructuri
''' and enum_NivelFisier keep their numbers. Obiect to Obiect_UltimulNivel is the structure range.
''' </summary>
Public Enum Nivel As Long
    ''' <summary>
    ''' Members with the same name as a source member can carry different numbers. Nivel.Deviz is
    ''' 2001, from enum_NivelFisier.DevizFisier, not enum_NivelStructuri.Deviz, 1001. Nivel.Oferta
    ''' is 1003.
    ''' </summary>
    Proiect = enum_NivelStructuri.Investitie
    Obiect = enum_NivelStructuri.StructuraMin
    Obiect_UltimulNivel = enum_NivelStructuri.StructuraMax
    Deviz = enum_NivelFisier.DevizFisier
    Decont = enum_NivelFisier.DecontFisier
    RaportPartial = enum_NivelFisier.RaportPartialFisier
    ''' <summary>
    ''' Antemasuratoare is 1600, enum_NivelStructuri.Centralizatoare, and Structura is 0, TopNode.
    ''' </summary>
    Antemasuratoare = enum_NivelStructuri.Centralizatoare
    DosarRaportare = enum_NivelFisier.DosarRaportare
    Comparativ = enum_NivelFisier.ComparativInvestitii
    Fisier = enum_NivelFisier.Fisier
    Structura = enum_NivelStructuri.TopNode
    Structura_Deviz = enum_NivelStructuri.ListaEchipamente
    Structura_pentru_devize = enum_NivelFisier.ListaEchipementeFisier
    CategorieDeviz = enum_NivelStructuri.ColectieBP
    Oferta = enum_NivelStructuri.RaportPartial
    Articol_Deviz_din_Deviz_general = enum_NivelStructuri.DevizGeneral
    Articol_Deviz_din_Deviz_general_NCS = enum_NivelStructuri.DevizGeneralPrintare
    Rubrica_Externa_Structura_Deviz = enum_NivelStructuri.Deviz
    Rubrica_Externa_Structura_Deviz_Copie = enum_NivelStructuri.Antemasurator
    ''' <summary>
    ''' Each _copie member takes the DecontEchipament code, 100 above its DecontDeviz partner. For
    ''' example, RaportPartial_NCS is 1203 and RaportPartial_NCS_copie is 1303.
    ''' </summary>
    RaportPartial_NCS = enum_NivelStructuri.DecontDeviz_Note_de_Comanda_Suplimentara
    RaportPartial_NCS_copie = enum_NivelStructuri.DecontEchipament_Note_de_Comanda_Suplimentara
    RaportPartial_NCRia = enum_NivelStructuri.DecontDeviz_Realizare_lucrari_contractate
    RaportPartial_NCRia_copie = enum_NivelStructuri.DecontEchipament_Realizare_lucrari_contractate
    RaportPartial_NCRia_Realizat = enum_NivelStructuri.DecontDeviz_Note_de_Renuntare
    RaportPartial_NCRia_Realizat_copie = enum_NivelStructuri.DecontEchipament_Note_de_Renuntare
    ''' <summary>
    ''' RaportPartial_Realizat is 1205, the Rest_de_Realizat code, and RaportPartial_Renuntat is
    ''' 1204, the Situatie_de_plata code.
    ''' </summary>
    RaportPartial_Realizat = enum_NivelStructuri.DecontDeviz_Rest_de_Realizat
    RaportPartial_Realizat_copie = enum_NivelStructuri.DecontEchipament_Rest_de_Realizat
    RaportPartial_Renuntat = enum_NivelStructuri.DecontDeviz_Situatie_de_plata
    RaportPartial_Renuntat_copie = enum_NivelStructuri.DecontEchipament_Situatie_de_plata
End Enum

''' <summary>
''' Structura.Nivel values that UtilInv's SQL maps to tree images. A level below
''' cnmInvestitieNeactualizata is a collection; cnmSablon is compared with Structura.TipColectie.
''' </summary>
Public Enum colSrcCtor As Long
    ''' <summary>
    ''' cnmSablon is 12, taken from enum_tipuriColectii, and is the only member below 100.
    ''' cnmDeviz_Cap9 is the literal 1869, which no enum_NivelStructuri member uses, so it does not
    ''' follow changes to that enum.
    ''' </summary>
    cnmInvestitieNeactualizata = enum_NivelStructuri.Investitie
    cnmSablon = enum_tipuriColectii.sabloanepredefiniteinvestitii
    cnmCapitolReferinta = enum_NivelStructuri.Deviz
    cnmSubcapitolReferinta = enum_NivelStructuri.DecontDeviz
    cnmSubDeviz = enum_NivelStructuri.DecontEchipament
    cnmSubObiect = enum_NivelStructuri.DecontInvestitie
    cnmLinieBugetara = enum_NivelStructuri.DevizGeneral
    cnmLucrareArt = enum_NivelStructuri.DevizGeneralPrintare
    cnmLucrareLucr = enum_NivelStructuri.Antemasurator
    cnmDeviz_Cap7 = enum_NivelStructuri.ListaEchipamente
    cnmDeviz_Cap8 = enum_NivelStructuri.DosarRaportare
    cnmDeviz_Cap9 = 1869
    cnmCarteTehnica = enum_NivelStructuri.ComparativInvestitii
    cnmScenariu = enum_NivelStructuri.RaportPartial
End Enum

''' <summary>
''' The kinds of child nodes in the investment tree. A child's node code is its own code plus this
''' value times 10^12, so Structura starts at 1 to keep the codes apart from plain structure codes.
''' </summary>
Public Enum enum_nivele As Long
    ''' <summary>
    ''' For a structure with code 57, a Deviz child gets 57 + 2 × 10^12 = 2000000000057. The kind
    ''' can be read back by integer division by 10^12, as long as the own code stays below 10^12.
    ''' </summary>
    Structura = 1
    Deviz = 2
    RaportPartial = 3
    Decont = 4
    DosarRaportare = 5
    ComparativInvestitii = 6
End Enum

''' <summary>
''' Pozitie of the report folder and comparison nodes, after every numbered child of a structure.
''' </summary>
Public Enum enum_nivele_simbol As Long
    ''' <summary>
    ''' These are the two highest six-digit numbers, so an ascending sort by Pozitie puts the report
    ''' folder just before the comparison node.
    ''' </summary>
    DosarRaportare = 999998
    ComparativInvestitii = 999999
End Enum

''' <summary>
''' Later names share the values of the first commit's members, so ToString may give any of them.
''' Where a value's name is a column, a setting's path or a folder, the first declared one is meant.
''' </summary>
Public Module NumeEnumerari
    ''' <summary>
    ''' Looks up the name by value, not through Enum.ToString. When several members share the
    ''' number, the result is the first matching field in the order reflection returns them.
    ''' </summary>
    Public Function NumeDeBaza(ByVal valoare As [Enum]) As String
        ' Public Or Static limits the list to the enum's members and leaves out the instance field
        ' value__ that holds the number. Passing Nothing fails at GetType with a
        ' NullReferenceException.
        For Each camp As Reflection.FieldInfo In valoare.GetType.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
            ' GetValue(Nothing) reads a static field without an instance and returns the member
            ' boxed as the enum type, so Equals compares both type and number. For
            ' TipuriFerestreInitiale.AM, it matches whichever of Antemasuratoare, AM and
            ' tipFereastra_antemasuratori comes first.
            If camp.GetValue(Nothing).Equals(valoare) Then Return camp.Name
        Next
        ' Reached only when no field has the value, as with CType(5, TipuriFerestreInitiale).
        ' ToString then returns the digits, "5".
        Return valoare.ToString
    End Function
End Module
