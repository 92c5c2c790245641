Option Strict On
Option Explicit On
Option Infer Off

Public Enum RezultatDialog
    Save = 0
    SaveAs = 1
    No = 2
    Cancel = 3
End Enum

''' <summary>
''' Value 5 has no member, so converting 5 to this type gives a value with no name.
''' </summary>
Public Enum TipuriFerestreInitiale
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
End Enum

Public Enum enumLista_TipuriPret
    adaugat = 0
    sters = 1
    nemodifiat = 2
End Enum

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
    PA_DataConstruct4 = 5
End Enum

Public Enum enum_tipIncrenentare
    ''' <summary>
    ''' Adding the value moves a counter forward or back by 1. The signs are the reverse of
    ''' enum_MutarePozitie.
    ''' </summary>
    UP = 1
    DOWN = -1
End Enum

Public Enum enum_tipCalculPret
    Maxim = 0
    Minim = 1
    Mediu = 2
    Actual = 3
End Enum

''' <summary>
''' Each Minim/Maxim pair encloses the report kinds it owns: 1201 to 1205 lie strictly between
''' 1200 and 1206. A new report kind needs a value inside its pair to fall within that range.
''' </summary>
Public Enum enum_NivelStructuri As Long
    '1000 .. 1099 - structuri
    '1200 .. 1299 - rapoarte
    TopNode = 0
    Investitie = 100
    StructuraMin = 101
    StructuraMax = 1000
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
    DecontDeviz_Situatie_de_plata = 1204
    DecontDeviz_Rest_de_Realizat = 1205
    DecontDeviz_FolderRapoarteMaxim = 1206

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
    Raport = 1701

    ''' <summary>
    ''' The values from 9001 up mark recycle, archive, finished and blocked states, and lie
    ''' above every other level.
    ''' </summary>
    StructuraInRecycle = 9001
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

End Enum


''' <summary>
''' Declared As Byte, so any added level must stay within 0 to 255.
''' </summary>
Public Enum enum_NivelComasare As Byte
    Necomasat = 0
    Deviz = 1
    Obiect = 2
End Enum

''' <summary>
''' These codes start at 2001, and no enum_NivelStructuri member uses 2001 to 8001, so a file
''' level never equals a structure level.
''' </summary>
Public Enum enum_NivelFisier As Long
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
End Enum

''' <summary>
''' The progress actions, 23 to 27, do not overlap the print kinds of the next enum, 11 to 13.
''' </summary>
Public Enum enum_actiuneDosarRaportare_ReportProgress As Long
    addText = 23
    setTextSursaDestinatie = 24
    contor = 25
    stergeDinLista = 26
    eroareGenerata = 27
End Enum

Public Enum enum_actiuneDosarRaportare_TipRaportare As Long
    tipareste = 11
    calculpag = 12
    export = 13
End Enum


''' <summary>
''' These values exceed the Int32 range, so the type must stay Long. The blocks are
''' 1000000000000000 apart. RaportCentralizare and RaportDetaliatCentralizare share the
''' 8000000000000000 block and differ only in the last digit.
''' </summary>
Public Enum enum_IncrementCoduri As Long
    Deviz = 1000000000000000
    RaportPartial = 2000000000000000
    Decont = 3000000000000000
    DosarRaportare = 4000000000000000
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

Public Enum enum_ModificariListaEchipamente
    nimic = 0
    adaugat = 1
    adaugatPret = 2
    modificat = 3
End Enum


Public Enum enum_ModululFerestrei
    Nedefinit = 0
    Antemasuratoare = 1
    Oferte = 2
    Contracte = 3
    DevizGeneral = 4
    ProjectManager = 5
End Enum


Public Enum enum_tipResursaImportata
    resurse_Materiale = 0
    resurse_manopera = 1
    resurse_utilaj = 2
    resurse_transport = 3
    resurse_liste = 4
End Enum

Public Enum enum_tipMaterialBeneficiar As Long
    Inainte_de_recapitulatie_si_sporuri = 0
    Dupa_recapitulatie_si_sporuri = 1
End Enum

Public Enum enum_tratareDateImportFisier
    suprascriere = 0
    intrebare = 1
    completare = 2
End Enum

Public Enum enum_TipDistributieMaterialBeneficiar As Long
    Procentual = 1
    Complet = 2
    Manual = 3
End Enum

Public Enum enum_ValoriPreluateDinDeviz
    Material = 1
    Manopera = 2
    Utilaj = 3
    Transport = 4
    CheltuieliDirecte = 5
    MaterialBeneficiar = 6
    Total = 7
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
    ModificPozitia = 465461302
End Enum

Public Enum enum_TipLista As Long
    Materiale = 1
    Utilaje = 3
End Enum

Public Enum enum_TipFormatare

    [bool] = 0
    intreg = 1
    dec = 2
    dublu = 3
    sir = 4
    data = 5
End Enum

Public Enum enum_TipEditor As Long
    Deviz = 1
    Decont = 2
    BazaDePret = 3
    Antemasurator = 4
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
    Articol = 0
    FormulaCalculCantitateAM = 8
    NormaCompusa = 10
    OfertaMaterial = 11
    OfertaUtilaj = 12
    ArticolGeneric = 13
    StafiuFizicAM = 14
    Indicator = 20
    Capitol = 21
    Echipament = 6
End Enum

Public Enum enum_TipNorma
    Colectie = 0            ' set de date care provine de la iSDP
    Indicator = 1
    Capitol = 2
    Articol = 3
    Varianta = 4
    NormaCompusa = 5

End Enum

Public Enum enum_WBS
    numere = 0
    litere_mici = 1
    litere_mari = 2
    cifre_romane_mici = 3
    cifre_romane_mari = 4
End Enum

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
End Enum

''' <summary>
''' Value 2 has no member.
''' </summary>
Public Enum enum_tipuriColectii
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
End Enum

Public Enum enum_pornireInitialaListeResurse As Long
    materialOfertare = 11

    materialDecontare_decontK = 101
    materialDecontare_decontCAEN = 102
    materialDecontare_decontarePretAchizitie = 103
    materialDecontare_decontarePretNeactualizat = 104
    materialDecontare_decontareCursEuro = 105
End Enum
''' <summary>
''' Implicit values: Singulara is 0 and Multipla is 1.
''' </summary>
Public Enum enum_TipEditareGrid
    Singulara
    Multipla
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

End Enum

Public Enum enum_domeniuBD
    Surse = 0
    Investitii = 1
End Enum

Public Enum enum_tabDeschisListaResurse As Long
    material = 1
    manopera = 2
    utilaj = 3
    transport = 4
    fraht = 5
End Enum

Public Enum enum_tipCategorieOferteSauNorme
    constructii = 0
    instalatii = 1
End Enum

''' <summary>
''' Neactualizat is 3 although it is declared after ActualizatIndividual, which is 4. In numeric
''' order the members run 0, 1, 2, 3, 4.
''' </summary>
Public Enum enum_tipDecont As Long
    ActualizatEuro = 0
    ActualizatPolinomial = 1
    ActualizatCAEN = 2
    ActualizatIndividual = 4
    Neactualizat = 3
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

End Enum

''' <summary>
''' Numbered 1 to 12 like DateTime.Month, so a month number converts directly.
''' </summary>
Public Enum enum_Lunile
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
End Enum
