' Keeps the reporting options of one structure in two DataTables. One holds values saved in the
' SQL Server table Link_OptiuniRaportare_Structura, loaded into the table of a dsOptiuniRaportare
' dataset. The other is a separate table of defaults built at construction from a hard-coded list
' of option codes, each filtered through the SablonOptiuniRaportare template of which file takes
' which option. Construction records the structure code, and optionally a file code, then builds
' only the defaults; the saved-values table starts as the table of a freshly created dataset and
' is refilled by the two private loaders, each clearing it first. The default indexer reads and
' writes saved values keyed by option, structure and file, and the DSRapoarte setter swaps in
' another dataset and rebinds the table the indexer uses.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilDB

''' <summary>
''' Every query, key lookup and default row uses the one _codStructura fixed at construction, so
''' another structure needs another instance. Field initializers run in declaration order before
''' each constructor body, which is why _dtOptiuni can take its table from _dsRap declared just
''' above it; swapping those two declarations would read _dsRap while it is still Nothing.
''' </summary>
Public Class OptiuniStructura

    ''' <summary>
    ''' Set only by the constructors and never changed; it is the fixed structure part of every
    ''' indexer key, every WHERE clause and every default row.
    ''' </summary>
    Private _codStructura As Long
    ''' <summary>
    ''' Zero when the one-argument constructor is used; IncarcaOptiune refuses zero by throwing. The
    ''' indexer does not read this field at all: it takes the file code as its own argument, so one
    ''' instance can address options of any file of the structure.
    ''' </summary>
    Private _codFisier As Long


    '############justificari raportare#####################
    Private Shared dsRap As New DSRapoarte
    '#####################################################

    '##########optiuni pentru raportare####################
    Private _dsRap As New dsOptiuniRaportare
    ''' <summary>
    ''' Bound, when the object is created, to the table of the dataset made with it. Replacing
    ''' DSRapoarte later rebinds this field to the table of the new dataset.
    ''' </summary>
    Private _dtOptiuni As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraDataTable = _dsRap.Link_OptiuniRaportare_Structura

    ''' <summary>
    ''' Holds the default rows produced by addDefaultValue and is the same object returned by
    ''' dtOptiuniDefault. It belongs to no dataset, so replacing DSRapoarte or clearing _dtOptiuni
    ''' leaves the defaults untouched, and the indexer never looks here.
    ''' </summary>
    Public _dtOptiuniDefault As New dsOptiuniRaportare.Link_OptiuniRaportare_StructuraDataTable
    ''' <summary>
    ''' Inclusive upper bound of the file codes addDefaultValue probes, from 1 to 100. A template
    ''' pair for file 101, or for file 0, gets no default row. Raising it adds one key lookup per
    ''' option per extra file code at construction.
    ''' </summary>
    Private Const maxFisiere As Integer = 100
    '#####################################################

    Private Const sqlsValoriOptiuni As String = "SELECT     Link_OptiuniRaportare_Structura.codFisier, 
		Link_OptiuniRaportare_Structura.codOptiune, 
            Link_OptiuniRaportare_Structura.codStructura, 
		Link_OptiuniRaportare_Structura.Valoare
FROM         Fisier INNER JOIN
                      Link_OptiuniRaportare_Structura ON Fisier.codFisier = Link_OptiuniRaportare_Structura.codFisier"

    ''' <summary>
    ''' Only the default table is filled here; _dtOptiuni holds nothing loaded from the database
    ''' until a loader fills it or a filled dataset is set through DSRapoarte.
    ''' </summary>
    Public Sub New(ByVal codStructura As Long, ByVal codFisier As Long)
        _codStructura = codStructura
        _codFisier = codFisier
        ' Runs after _codStructura is assigned because addDefaultValue stamps every default row
        ' with _codStructura; calling it first would stamp each row with structure 0.
        incarcaOptiuniDefaultStructura()
    End Sub

    ''' <summary>
    ''' Builds an instance with no file; only the whole-structure loader works with it, since
    ''' IncarcaOptiune throws while _codFisier is 0.
    ''' </summary>
    Public Sub New(ByVal codStructura As Long)
        _codStructura = codStructura
        ' A Long field already starts at 0; the assignment keeps the "no file" state visible next
        ' to the other constructor.
        _codFisier = 0
        incarcaOptiuniDefaultStructura()
    End Sub

    ''' <summary>
    ''' Declared Default, so callers can write instance(codOptiune, codFisier). It looks only in
    ''' _dtOptiuni, never in the defaults: an option present only in _dtOptiuniDefault counts as
    ''' missing here.
    ''' </summary>
    Default Public Property valoareOptiune(ByVal codOptiune As Long, ByVal codFisier As Long) As String
        Get

            Try
                ' The generated FindBy method returns Nothing when no row has that key, and
                ' reading Valoare on Nothing raises the NullReferenceException caught below.
                ' Example: option 16 for file 3 with no loaded row gives the dialog and an empty
                ' string.
                Return _dtOptiuni.FindBycodOptiunecodStructuracodFisier(codOptiune, _codStructura, codFisier).Valoare
            Catch ex As Exception When TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is NullReferenceException
                ' One modal dialog per failed lookup, so a loop reading many missing options shows
                ' one dialog for each.
                MessageBox.Show("Nu exista valoare pentru optiunea solicitata", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' A missing option and a stored empty value both come back as an empty string, so
                ' callers cannot tell them apart from the result.
                Return ""
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                ' Only changes a row that already exists; it never adds one, so assigning to a
                ' missing key shows the dialog and drops the value. The change stays in memory:
                ' nothing in this class writes rows back to the database.
                _dtOptiuni.FindBycodOptiunecodStructuracodFisier(codOptiune, _codStructura, codFisier).Valoare = Value
            Catch ex As Exception When TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is NullReferenceException
                MessageBox.Show("Nu exista valoare pentru optiunea solicitata", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the live dataset, so rows a caller edits through it are the very rows
    ''' the indexer reads and writes.
    ''' </summary>
    Public Property DSRapoarte() As dsOptiuniRaportare
        Get
            Return _dsRap
        End Get
        Set(ByVal Value As dsOptiuniRaportare)
            ' The indexer and both loaders use _dtOptiuni, which is rebound to the table of the
            ' new dataset.
            _dsRap = Value
            _dtOptiuni = _dsRap.Link_OptiuniRaportare_Structura
        End Set
    End Property

    ''' <summary>
    ''' Read-only only for the reference: callers can still add, change or remove rows in the
    ''' returned table, and the same table is also reachable through the public field
    ''' _dtOptiuniDefault.
    ''' </summary>
    Public ReadOnly Property dtOptiuniDefault() As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraDataTable
        Get
            Return _dtOptiuniDefault
        End Get
    End Property

    ''' <summary>
    ''' Loads saved values for the one file in _codFisier within this structure. The join with
    ''' Fisier and the extension test keep only files ending in .rpt or .xls, so a file with any
    ''' other extension leaves the table empty.
    ''' </summary>
    Private Sub IncarcaOptiune()
        ' Zero means the one-argument constructor was used; the query would then match no file, so
        ' the method stops with an exception instead.
        If _codFisier = 0 Then
            Throw New Exception("Variabila _codFisier nu este initializata")
        End If
        ' Both codes are Long values turned into decimal digits by string concatenation, for
        ' example codFisier 12 and codStructura 5 give "Fisier.codFisier = 12" and "codStructura =
        ' 5".
        Dim sqlsOptiuni As String = "SELECT     Link_OptiuniRaportare_Structura.codFisier, 
		Link_OptiuniRaportare_Structura.codOptiune, 
            Link_OptiuniRaportare_Structura.codStructura, 
		Link_OptiuniRaportare_Structura.Valoare
FROM         Fisier INNER JOIN
                      Link_OptiuniRaportare_Structura ON Fisier.codFisier = Link_OptiuniRaportare_Structura.codFisier
WHERE     (Fisier.Extensie IN ('.rpt','.xls')) AND (Fisier.codFisier = " & _codFisier & ") 
AND (Link_OptiuniRaportare_Structura.codStructura = " & _codStructura & ")"


        ' SqlDataAdapter.Fill opens the connection when it is closed and closes it again
        ' afterwards, so no connection is held between calls.
        Dim sdaOptiuni As New Data.SqlClient.SqlDataAdapter(sqlsOptiuni, dataBaseConnectionString)
        ' Fill adds to whatever rows the table already has, so clearing first makes the table hold
        ' only this query's rows and nothing left from a previous structure or file.
        _dtOptiuni.Clear()
        sdaOptiuni.Fill(_dtOptiuni)
        ' Frees the adapter once the rows are copied into _dtOptiuni; the table keeps its rows
        ' after disposal.
        sdaOptiuni.Dispose()

    End Sub

    ''' <summary>
    ''' Loads saved values for every file of the structure, with no extension filter, into the same
    ''' table IncarcaOptiune uses, so whichever loader ran last decides what the indexer sees. The
    ''' inner join drops link rows whose codFisier has no row in Fisier.
    ''' </summary>
    Private Sub IncarcaOptiuniStructura()
        Dim sqlsOptiuni As String = "SELECT     Link_OptiuniRaportare_Structura.codFisier, 
		Link_OptiuniRaportare_Structura.codOptiune, 
            Link_OptiuniRaportare_Structura.codStructura, 
		Link_OptiuniRaportare_Structura.Valoare
FROM         Fisier INNER JOIN
                      Link_OptiuniRaportare_Structura ON Fisier.codFisier = Link_OptiuniRaportare_Structura.codFisier
WHERE     (Link_OptiuniRaportare_Structura.codStructura = " & _codStructura & ")"

        Dim sdaOptiuni As New Data.SqlClient.SqlDataAdapter(sqlsOptiuni, dataBaseConnectionString)
        _dtOptiuni.Clear()
        sdaOptiuni.Fill(_dtOptiuni)
        sdaOptiuni.Dispose()
        incarcaOptiuniDefaultStructura()
    End Sub

    ''' <summary>
    ''' Reads the template once, then makes one addDefaultValue call per option. An option gets
    ''' default rows only for the files the template pairs it with, and option codes that are never
    ''' passed here, such as 9, 21, 25, 35, 59, 187 and 210, get no default at all. Every value is
    ''' stored as text, whether it reads as a flag, a number or a label.
    ''' </summary>
    Private Sub incarcaOptiuniDefaultStructura()
        ' One query for the whole template, shared by all the calls below, instead of one query
        ' per option.
        Dim dtSablonOptiuni As dsOptiuniRaportare.SablonOptiuniRaportareDataTable = dtSablon()
        ' Most options pass -999 as position; only a few header labels further down pass small
        ' positions from 1 to 10.
        addDefaultValue(1, "True", -999, dtSablonOptiuni) '-mascare
        ' Blank text options default to a single space rather than an empty string; option 170
        ' below is the one default written as an empty string.
        addDefaultValue(2, " ", -999, dtSablonOptiuni) 'denumireBeneficiar
        addDefaultValue(3, " ", -999, dtSablonOptiuni) 'denumireObiectv
        addDefaultValue(4, " ", -999, dtSablonOptiuni) 'denumireLista
        addDefaultValue(5, "True", -999, dtSablonOptiuni) 'stampila
        ' Built from the executable's folder at construction time, so the default path differs per
        ' install folder; whether the file exists is not checked.
        addDefaultValue(6, Application.StartupPath & "\siglaTest.jpg", -999, dtSablonOptiuni) 'stampila
        addDefaultValue(7, "True", -999, dtSablonOptiuni) 'stampila
        ' The multi-line literal keeps its line breaks and trailing spaces as part of the stored
        ' default value.
        addDefaultValue(8, "Executant,


Director General,                ", -999, dtSablonOptiuni) 'denumireExecutant
        addDefaultValue(10, "False", -999, dtSablonOptiuni) 'defalcatCheltuieliTotaleModFormarePret
        addDefaultValue(11, "True", -999, dtSablonOptiuni) 'semnatura
        addDefaultValue(12, "True", -999, dtSablonOptiuni) 'toateCategoriileDeLucrari
        addDefaultValue(13, "True", -999, dtSablonOptiuni) 'toateObiectivele
        addDefaultValue(14, "lei", -999, dtSablonOptiuni) 'moneda
        addDefaultValue(15, "True", -999, dtSablonOptiuni) 'toateListele
        addDefaultValue(16, "2", -999, dtSablonOptiuni) 'zecimale
        addDefaultValue(17, "2", -999, dtSablonOptiuni) 'zecimale
        addDefaultValue(18, "2", -999, dtSablonOptiuni) 'zecimale
        addDefaultValue(19, "2", -999, dtSablonOptiuni) 'zecimale
        addDefaultValue(20, "2", -999, dtSablonOptiuni) 'zecimale
        addDefaultValue(22, "True", -999, dtSablonOptiuni) 'rulaOreReale
        addDefaultValue(23, "False", -999, dtSablonOptiuni) 'afisareTotaluriParteaPrimaPretStructura
        addDefaultValue(24, "lei", -999, dtSablonOptiuni) 'monedaListe
        addDefaultValue(26, "True", -999, dtSablonOptiuni) 'rulaLaNoiIndiciDeDevizareSiPret
        addDefaultValue(27, "True", -999, dtSablonOptiuni) 'modReducereIndiciAnteMasuratoare
        addDefaultValue(28, "False", -999, dtSablonOptiuni) 'halfSpace
        addDefaultValue(29, "False", -999, dtSablonOptiuni) 'afiseazaConsumDeProduceCuPNSiListed
        addDefaultValue(30, "True", -999, dtSablonOptiuni) 'raportLaResurseTipTabel
        addDefaultValue(31, "False", -999, dtSablonOptiuni) 'modDeInsumareAntemsuratoare
        addDefaultValue(32, "Distinct", -999, dtSablonOptiuni) 'distinct
        addDefaultValue(33, "False", -999, dtSablonOptiuni) 'afireazaAntilinii
        addDefaultValue(34, "False", -999, dtSablonOptiuni) 'afiseazaOperatiiLaCererea
        addDefaultValue(36, "False", -999, dtSablonOptiuni) 'fortareLegenda
        addDefaultValue(37, "False", -999, dtSablonOptiuni) 'fortareAntet
        addDefaultValue(38, "Portret", -999, dtSablonOptiuni) 'orientareForum
        addDefaultValue(39, "False", -999, dtSablonOptiuni) 'rulaVechilePredari
        addDefaultValue(40, "True", -999, dtSablonOptiuni) 'afisareScaraAjustaj
        addDefaultValue(41, "True", -999, dtSablonOptiuni) 'raportDifPret
        addDefaultValue(42, "True", -999, dtSablonOptiuni) 'afisareScaraPentruToateElementelePret
        addDefaultValue(43, "??", -999, dtSablonOptiuni) 'optiuniAjust sau raport diferente de preturi
        addDefaultValue(44, "True", -999, dtSablonOptiuni) 'afisareCoeficient
        addDefaultValue(45, "Denumire", -999, dtSablonOptiuni) 'ordonareElement
        addDefaultValue(46, "Crescator", -999, dtSablonOptiuni) 'tipOrdonare
        addDefaultValue(47, "True", -999, dtSablonOptiuni) 'exceExistent
        addDefaultValue(48, "False", -999, dtSablonOptiuni) 'deschidereDocAutomat
        addDefaultValue(49, "False", -999, dtSablonOptiuni) 'considerareExtra
        addDefaultValue(50, "False", -999, dtSablonOptiuni) 'este in lucru Devizul 1
        addDefaultValue(51, "0", -999, dtSablonOptiuni) 'este in lucru Devizul 1
        addDefaultValue(52, "Original", -999, dtSablonOptiuni) 'este in lucru Devizul 1
        addDefaultValue(53, "33", -999, dtSablonOptiuni) 'este in lucru Devizul 1
        addDefaultValue(54, "33", -999, dtSablonOptiuni) 'este in lucru Devizul 1
        addDefaultValue(55, "33", -999, dtSablonOptiuni) 'este in lucru Devizul 1
        addDefaultValue(56, "True", -999, dtSablonOptiuni) 'este in lucru Devizul 1
        addDefaultValue(57, "True", -999, dtSablonOptiuni) 'este in lucru Devizul 1
        addDefaultValue(58, "True", -999, dtSablonOptiuni) 'este in lucru
        ' Positions are not unique: 6 is used by both option 60 and option 130, and 7 and 8
        ' reappear for options 166 and 167.
        addDefaultValue(60, "True", 6, dtSablonOptiuni) 'DevB1
        addDefaultValue(61, "True", 7, dtSablonOptiuni) 'DevB1
        addDefaultValue(62, "True", 8, dtSablonOptiuni) 'DevB1
        addDefaultValue(63, "True", -999, dtSablonOptiuni) '-totaluriNelimite
        addDefaultValue(64, "True", -999, dtSablonOptiuni) '-coloana preț extern
        addDefaultValue(65, "True", -999, dtSablonOptiuni) '-afiseazaPretExtern in coloana de indice
        addDefaultValue(66, "True", -999, dtSablonOptiuni) '-afiseazaPretExternMaterialAparte
        addDefaultValue(67, "True", -999, dtSablonOptiuni) '-versionareCategoriiDeLucrari
        addDefaultValue(68, "True", -999, dtSablonOptiuni) '-afiseazaDifMas
        addDefaultValue(69, "cumulat pe lista", -999, dtSablonOptiuni) '-afiseazaDifMas
        addDefaultValue(70, "True", -999, dtSablonOptiuni) '-considerareDif
        addDefaultValue(71, "True", -999, dtSablonOptiuni) '-afiseazaExtraPretOriginal
        addDefaultValue(72, "True", -999, dtSablonOptiuni) '-afiseazaDatePretOriginal
        addDefaultValue(73, "False", -999, dtSablonOptiuni) '-semnaturaElectronica
        addDefaultValue(74, "False", -999, dtSablonOptiuni) '-reportareOriginal
        addDefaultValue(75, "True", -999, dtSablonOptiuni) '-raportCumulExtra
        addDefaultValue(76, "True", -999, dtSablonOptiuni) '-separatoaCheltuieliTrasportAproTresp
        addDefaultValue(77, "pe obiect", -999, dtSablonOptiuni) '-denumireBaza
        addDefaultValue(78, "True", -999, dtSablonOptiuni) '-denumireBazaAparte
        addDefaultValue(79, "False", -999, dtSablonOptiuni) '#nuAfiseazaStructuraDeCriterii#
        addDefaultValue(80, "True", -999, dtSablonOptiuni) '#afisareValoareNeta#
        addDefaultValue(81, "True", -999, dtSablonOptiuni) '#BazaAditional#
        addDefaultValue(82, "False", -999, dtSablonOptiuni) '#Simulare#
        addDefaultValue(83, "-4144960", -999, dtSablonOptiuni) '#culoareMutariCategHP#
        addDefaultValue(84, "fara", -999, dtSablonOptiuni) '#linie#
        addDefaultValue(85, "-1", -999, dtSablonOptiuni) '#liniiPeListing#
        addDefaultValue(86, "-16777216", -999, dtSablonOptiuni) '#culoareLiniiSFC#
        addDefaultValue(87, "-4144960", -999, dtSablonOptiuni) '-culoareRulajePrev
        addDefaultValue(88, "False", -999, dtSablonOptiuni) '-impartirePaginiDupaObiective
        addDefaultValue(89, "False", -999, dtSablonOptiuni) '-masuratoareSkip
        addDefaultValue(90, "False", -999, dtSablonOptiuni) '-afisareNoteSintezaPretBeta
        addDefaultValue(91, Application.StartupPath & "\StampilaTest.jpg", -999, dtSablonOptiuni) '-StampilaProiectant
        addDefaultValue(92, "False", -999, dtSablonOptiuni) '-#Investitie#
        addDefaultValue(93, "True", -999, dtSablonOptiuni) '-#afisareCodDeviz#
        addDefaultValue(94, "True", -999, dtSablonOptiuni) '-#separareObiect#
        addDefaultValue(95, "True", -999, dtSablonOptiuni) '-#totaluriGenerale#
        addDefaultValue(96, "False", -999, dtSablonOptiuni) '-#reportVechiOptiuniIncarcate#
        addDefaultValue(97, " ", -999, dtSablonOptiuni) '7#tva#
        addDefaultValue(98, "True", -999, dtSablonOptiuni) '-#afisareDoarPreturiModificate#
        addDefaultValue(99, "Denumire", -999, dtSablonOptiuni) '-ordonare interna#
        addDefaultValue(100, "Crescator", -999, dtSablonOptiuni) '-ordonare interna#
        addDefaultValue(101, "True", -999, dtSablonOptiuni) '-afisareCoeficientMaterialAparte#
        addDefaultValue(102, "False", -999, dtSablonOptiuni) '-reportareNestructurat#
        addDefaultValue(103, "sus", -999, dtSablonOptiuni) '-LocatieAntet#
        addDefaultValue(104, "False", 9, dtSablonOptiuni) 'Devalcat#
        addDefaultValue(105, "False", 10, dtSablonOptiuni) 'Devalcat#
        addDefaultValue(106, "True", -999, dtSablonOptiuni) '-#reportareCalitativa#
        addDefaultValue(107, "False", -999, dtSablonOptiuni) '-#afisareExtinErrorProvider#
        addDefaultValue(108, "False", -999, dtSablonOptiuni) '-#afisareIncarcaPredari#
        addDefaultValue(109, "False", -999, dtSablonOptiuni) '-#afisareIncarcaDefecte#
        addDefaultValue(110, "False", -999, dtSablonOptiuni) '-#afisareIncarcaMasuratoriPlanificate#
        addDefaultValue(111, "False", -999, dtSablonOptiuni) '-#incarcarePretCatalog#
        addDefaultValue(112, "totale", -999, dtSablonOptiuni) '-#incarcarePretCatalog#
        addDefaultValue(113, " ", -999, dtSablonOptiuni) '-#3Stampile#
        addDefaultValue(114, " ", -999, dtSablonOptiuni) '-#3Stampile#
        addDefaultValue(115, " ", -999, dtSablonOptiuni) '-#3Stampile#
        addDefaultValue(116, "False", -999, dtSablonOptiuni) '#antetDeviz1#
        addDefaultValue(117, "False", -999, dtSablonOptiuni) '#cheltuieliAtasateNomenclator#
        addDefaultValue(118, "False", -999, dtSablonOptiuni) '#reportareScaraDetaliuMovil#
        addDefaultValue(119, "False", -999, dtSablonOptiuni) '#reportareCoeficientUltimeleCategorii#
        addDefaultValue(120, "spor material", -999, dtSablonOptiuni) '#reportareCoeficientUltimeleCategorii#
        addDefaultValue(121, "spor manopera", -999, dtSablonOptiuni) '#reportareCoeficientUltimeleCategorii#
        addDefaultValue(122, "spor utilaj", -999, dtSablonOptiuni) '#reportareCoeficientUltimeleCategorii#
        addDefaultValue(123, "spor transport", -999, dtSablonOptiuni) '#reportareCoeficientUltimeleCategorii#
        addDefaultValue(124, "True", -999, dtSablonOptiuni) '#reportNumaiCreateDeUser#
        addDefaultValue(125, "unitare", -999, dtSablonOptiuni) '#reportNumaiCreateDeUser#
        addDefaultValue(126, "True", -999, dtSablonOptiuni) '#reportNumaiCreateDeUser#
        addDefaultValue(127, "Arial", -999, dtSablonOptiuni) '#reportNumaiCreateDeUser#
        addDefaultValue(128, "10", -999, dtSablonOptiuni) '#reportNumaiCreateDeUser#
        addDefaultValue(129, "-4144960", -999, dtSablonOptiuni) '#culoareCodRentroCalcObiect#
        addDefaultValue(130, "Beneficiar:", 6, dtSablonOptiuni) '#denumireProiectant#
        addDefaultValue(131, "STADIUL FIZIC:", 4, dtSablonOptiuni) '#StadiuFizic#
        addDefaultValue(132, "False", -999, dtSablonOptiuni) '#justificariSpor#
        addDefaultValue(133, "Pag ", -999, dtSablonOptiuni) '#denumirePagina#
        addDefaultValue(134, "Pag ", -999, dtSablonOptiuni) '#denumireFoaie#
        addDefaultValue(135, "True", -999, dtSablonOptiuni) '#afisareDifVolum#
        addDefaultValue(136, "True", -999, dtSablonOptiuni) '#afisareDifPret#
        addDefaultValue(137, "True", -999, dtSablonOptiuni) '#afisareValTotalOriginal#
        addDefaultValue(138, "True", -999, dtSablonOptiuni) '#afisareValTotalMasurat#
        addDefaultValue(139, "True", -999, dtSablonOptiuni) '#afisareDevalorizare#
        addDefaultValue(140, "True", -999, dtSablonOptiuni) '#afisareDevalorizareObiect#
        addDefaultValue(141, "True", -999, dtSablonOptiuni) '#preluarePretDev1#
        addDefaultValue(142, "True", -999, dtSablonOptiuni) '#preluarePretPunctExcel#
        addDefaultValue(143, "True", -999, dtSablonOptiuni) '#reportPretExcel#
        addDefaultValue(144, "True", -999, dtSablonOptiuni) '#exportCalcule#
        addDefaultValue(145, "True", -999, dtSablonOptiuni) '#retinereCoeficientMultiAfisajeDALI#
        addDefaultValue(146, "Distribuita", -999, dtSablonOptiuni) '#repartizareInstalatii#
        addDefaultValue(147, "Sfarsit pagina", -999, dtSablonOptiuni) '#aparitieDaliInBaza#
        addDefaultValue(148, "True", -999, dtSablonOptiuni) '#afisareDiferetaCoef#
        addDefaultValue(149, "False", -999, dtSablonOptiuni)
        addDefaultValue(150, "False", -999, dtSablonOptiuni)
        addDefaultValue(151, "False", -999, dtSablonOptiuni)
        addDefaultValue(152, "True", -999, dtSablonOptiuni)
        addDefaultValue(153, "False", -999, dtSablonOptiuni)
        addDefaultValue(154, "False", -999, dtSablonOptiuni)
        addDefaultValue(155, "Sfarsit pagina", -999, dtSablonOptiuni)
        addDefaultValue(156, "Total inclusiv cheltuieli directe", -999, dtSablonOptiuni) '#totalInclusivCheltuieliDirecte#
        addDefaultValue(157, "False", -999, dtSablonOptiuni) '#fortareDeviz1#
        addDefaultValue(158, "False", -999, dtSablonOptiuni) '#afisareLuferAparteInBazaDePreturi#
        addDefaultValue(159, "False", -999, dtSablonOptiuni) '#luferAparte#

        addDefaultValue(160, "LISTA:", 5, dtSablonOptiuni) '#listaDeviz1#--> fara el.
        addDefaultValue(161, "Demultiplicatoare", -999, dtSablonOptiuni) '#formulaDeSocieteSmoke#

        addDefaultValue(162, "False", -999, dtSablonOptiuni) 'afisareNumeListaCapitol#
        addDefaultValue(163, "True", -999, dtSablonOptiuni) 'afisareDetaliereCheltuieliListaCategorieLucrari#

        addDefaultValue(164, "OBIECTIV:", 1, dtSablonOptiuni) '#denumireObiectDeviz1#
        addDefaultValue(165, "OBIECTUL:", 2, dtSablonOptiuni) '#obiectBaza#
        addDefaultValue(166, "Proiectant:", 7, dtSablonOptiuni) '#denumireProiectant#
        addDefaultValue(167, "Executant:", 8, dtSablonOptiuni) '#denumireExecutant#
        addDefaultValue(168, "Categoria de lucrari:", 9, dtSablonOptiuni) '7categoriaDeLucrari
        addDefaultValue(169, "CPV:", 10, dtSablonOptiuni) '7cod2
        addDefaultValue(170, "", -999, dtSablonOptiuni) '#antemasuratoare#
        addDefaultValue(171, "ANTEMASURATOARE:", 3, dtSablonOptiuni) '#antemasuratoare#

        addDefaultValue(172, "True", -999, dtSablonOptiuni) '# inBazaDeDate #

        addDefaultValue(173, "km reali/ore reale", -999, dtSablonOptiuni) '# justificare rulaj initial #
        addDefaultValue(174, "False", -999, dtSablonOptiuni) '# reportareJustificareRulajInitial #
        addDefaultValue(175, "False", -999, dtSablonOptiuni) '#afisareLegendaKm/OreInAntet#

        addDefaultValue(176, "2", -999, dtSablonOptiuni) 'zecimale text
        addDefaultValue(177, "False", -999, dtSablonOptiuni) 'pret extern
        addDefaultValue(178, "False", -999, dtSablonOptiuni) 'unitateMagazie
        addDefaultValue(179, "articol", -999, dtSablonOptiuni) 'unitateMagazie
        addDefaultValue(180, "False", -999, dtSablonOptiuni) 'materialAparte
        addDefaultValue(181, "False", -999, dtSablonOptiuni) 'resurseModifUmRon
        addDefaultValue(182, "True", -999, dtSablonOptiuni)

        addDefaultValue(183, "False", -999, dtSablonOptiuni) 'afisareMultiplicatoriDoarNediferiti
        addDefaultValue(184, "True", -999, dtSablonOptiuni) 'afisareNumarListingCuFiltru
        addDefaultValue(185, "True", -999, dtSablonOptiuni) 'afisareNumarListingCuFiltru

        addDefaultValue(186, "True", -999, dtSablonOptiuni) 'Categorii Produse Externe Automat este se

        addDefaultValue(188, "True", -999, dtSablonOptiuni) 'procentDescarcatCantRealizata

        addDefaultValue(189, "True", -999, dtSablonOptiuni) 'comentariiOpticon

        addDefaultValue(190, "False", -999, dtSablonOptiuni) 'continuareObItNr

        addDefaultValue(191, "Categorii", -999, dtSablonOptiuni) 'titluCategorie

        addDefaultValue(192, "totale", -999, dtSablonOptiuni) 'codCategorie

        ' The options that OptiuniRaportare.xml ships above 192: flags shown, numbers and texts as the
        ' ones above.
        addDefaultValue(193, "True", -999, dtSablonOptiuni) 'Antet_Afisare
        addDefaultValue(194, " ", -999, dtSablonOptiuni) 'Articolele_TRA_in_extrase_reprezentate_de
        addDefaultValue(195, "True", -999, dtSablonOptiuni) 'Articolele_pt_care_s_au_decontat_doar_mat_din_lista_Afisare
        addDefaultValue(196, "True", -999, dtSablonOptiuni) 'AscundeLiniiInvizibileRaport
        addDefaultValue(197, "True", -999, dtSablonOptiuni) 'CPV_Afisare
        addDefaultValue(198, " ", -999, dtSablonOptiuni) 'Cantitate_deviz_Tip
        addDefaultValue(199, "True", -999, dtSablonOptiuni) 'Cantitati_zero_Afisare
        addDefaultValue(200, "True", -999, dtSablonOptiuni) 'Capitole_valoare_zero_Afisare
        addDefaultValue(201, "True", -999, dtSablonOptiuni) 'Capitolele_Principale_in_pagina_noua_Afisare
        addDefaultValue(202, "True", -999, dtSablonOptiuni) 'Categorie_de_lucrari_Afisare
        addDefaultValue(203, "True", -999, dtSablonOptiuni) 'Cheltuieli_diverse_si_neprevazute_Afisare
        addDefaultValue(204, "True", -999, dtSablonOptiuni) 'Cod_raport_Afisare
        addDefaultValue(205, "True", -999, dtSablonOptiuni) 'Coduri_afisare
        addDefaultValue(206, "True", -999, dtSablonOptiuni) 'Coloana_NCS_Afisare
        addDefaultValue(207, " ", -999, dtSablonOptiuni) 'Consumuri_reteta_norma
        addDefaultValue(208, " ", -999, dtSablonOptiuni) 'Consumuri_reteta_norma_compusa
        addDefaultValue(209, " ", -999, dtSablonOptiuni) 'Copyright_CursEuro_pozitionare_Tip
        addDefaultValue(211, "True", -999, dtSablonOptiuni) 'Cumulare_articole_resurse_cu_pondere_mica_Afiseaza
        addDefaultValue(212, "0", -999, dtSablonOptiuni) 'Cumulare_articole_resurse_cu_pondere_mica_Ponder
        addDefaultValue(213, "True", -999, dtSablonOptiuni) 'Curs_euro_Afisare
        addDefaultValue(214, "True", -999, dtSablonOptiuni) 'Curs_euro_centralizatoare_Afisare
        addDefaultValue(215, "True", -999, dtSablonOptiuni) 'Data_Afisare
        addDefaultValue(216, "True", -999, dtSablonOptiuni) 'Denumire_Baza_de_pret_Afisare
        addDefaultValue(217, "True", -999, dtSablonOptiuni) 'Denumire_Recap_Afisare
        addDefaultValue(218, " ", -999, dtSablonOptiuni) 'Denumire_articole_resurse_Tip
        addDefaultValue(219, "True", -999, dtSablonOptiuni) 'Denumiri_din_oferta_Afisare
        addDefaultValue(220, "True", -999, dtSablonOptiuni) 'Detalii_Norma_compusa_Afisare
        addDefaultValue(221, "True", -999, dtSablonOptiuni) 'Detalii_Obiecte_Afisare
        addDefaultValue(222, "True", -999, dtSablonOptiuni) 'Detalii_Reteta_articole_Afisare
        addDefaultValue(223, "True", -999, dtSablonOptiuni) 'Detalii_cheltuieli_directe_Afisare
        addDefaultValue(224, "True", -999, dtSablonOptiuni) 'Devizele_din_Cumulative_Pag_Noua
        addDefaultValue(225, "True", -999, dtSablonOptiuni) 'Extras_fara_resurse_cu_antet_si_semnaturi_Afisare
        addDefaultValue(226, " ", -999, dtSablonOptiuni) 'Factor_K_foloseste_in_formula_de_calcul_Tip
        addDefaultValue(227, "True", -999, dtSablonOptiuni) 'Fise_tehnice_defalcate_Afisare
        addDefaultValue(228, "True", -999, dtSablonOptiuni) 'Furnizor_Afisare
        addDefaultValue(229, "True", -999, dtSablonOptiuni) 'Grafic_coloana_UM_Cantitate_Afisare
        addDefaultValue(230, "True", -999, dtSablonOptiuni) 'Greutate_Afisare
        addDefaultValue(231, "True", -999, dtSablonOptiuni) 'Greutate_Articol_Afisare
        addDefaultValue(232, "True", -999, dtSablonOptiuni) 'Greutate_Deviz_Afisare
        addDefaultValue(233, "True", -999, dtSablonOptiuni) 'Greutate_unitara_Afisare
        addDefaultValue(234, "True", -999, dtSablonOptiuni) 'ID_Pagina_Afisare
        addDefaultValue(235, "33", -999, dtSablonOptiuni) 'ID_Pagina_Dimensiune_1
        addDefaultValue(236, "33", -999, dtSablonOptiuni) 'ID_Pagina_Dimensiune_2
        addDefaultValue(237, "33", -999, dtSablonOptiuni) 'ID_Pagina_Dimensiune_3
        addDefaultValue(238, "True", -999, dtSablonOptiuni) 'ID_Pagina_Nr_Pag_Total_Afisare
        addDefaultValue(239, "True", -999, dtSablonOptiuni) 'Identificator_reteta_norma_Afisare
        addDefaultValue(240, "True", -999, dtSablonOptiuni) 'Incheiere_Afisare
        addDefaultValue(241, " ", -999, dtSablonOptiuni) 'Incheiere_Text
        addDefaultValue(242, " ", -999, dtSablonOptiuni) 'Incheiere_pozitionare_Tip
        addDefaultValue(243, " ", -999, dtSablonOptiuni) 'Km/Ore_functionare_transport_TRA
        addDefaultValue(244, "True", -999, dtSablonOptiuni) 'Km_parcursi_Afisare
        addDefaultValue(245, " ", -999, dtSablonOptiuni) 'Lista_echipamente_Text
        addDefaultValue(246, " ", -999, dtSablonOptiuni) 'Manopera_cumulata_Tip
        addDefaultValue(247, "True", -999, dtSablonOptiuni) 'Manopera_cumulata_pe_calificari_Afisare
        addDefaultValue(248, "True", -999, dtSablonOptiuni) 'Manopera_cumulata_pe_categorii_Afisare
        addDefaultValue(249, "True", -999, dtSablonOptiuni) 'Material_beneficiar_Afisare
        addDefaultValue(250, "True", -999, dtSablonOptiuni) 'Material_beneficiar_Indexat
        addDefaultValue(251, "True", -999, dtSablonOptiuni) 'Material_explicitat_Afisare
        addDefaultValue(252, "True", -999, dtSablonOptiuni) 'Materiale_beneficiar_inclus_Afisare
        addDefaultValue(253, "True", -999, dtSablonOptiuni) 'NumarPuncte_Articol_Afisare
        addDefaultValue(254, "True", -999, dtSablonOptiuni) 'NumarPuncte_Deviz_Afisare
        addDefaultValue(255, "2", -999, dtSablonOptiuni) 'Numar_zecimale_afisat_Recapitulatie
        addDefaultValue(256, "True", -999, dtSablonOptiuni) 'Observatii_Afisare
        addDefaultValue(257, "True", -999, dtSablonOptiuni) 'Preturi_Afisare
        addDefaultValue(258, "True", -999, dtSablonOptiuni) 'Preturi_Valori_exprimate_in_moneda_unica
        addDefaultValue(259, "True", -999, dtSablonOptiuni) 'Recapitulatia_afisata_in_pagina_noua_Afisare
        addDefaultValue(260, " ", -999, dtSablonOptiuni) 'Recapitulatie_Tip
        addDefaultValue(261, "True", -999, dtSablonOptiuni) 'Resursa_directa_afisata_ca_un_articol
        addDefaultValue(262, "True", -999, dtSablonOptiuni) 'SP_Denumiri_articole_Afisare
        addDefaultValue(263, "True", -999, dtSablonOptiuni) 'SP_Detalii_articole_Afisare
        addDefaultValue(264, "True", -999, dtSablonOptiuni) 'SP_Grup_coloane_cantitativ_Afisare
        addDefaultValue(265, "True", -999, dtSablonOptiuni) 'SP_Grup_coloane_ch_directe_Afisare
        addDefaultValue(266, "True", -999, dtSablonOptiuni) 'SP_Grup_coloane_ch_indirecte_Afisare
        addDefaultValue(267, "True", -999, dtSablonOptiuni) 'SP_Grup_coloane_manopera_Afisare
        addDefaultValue(268, "True", -999, dtSablonOptiuni) 'SP_Grup_coloane_material_Afisare
        addDefaultValue(269, "True", -999, dtSablonOptiuni) 'SP_Grup_coloane_profit_Afisare
        addDefaultValue(270, "True", -999, dtSablonOptiuni) 'SP_Grup_coloane_transport_Afisare
        addDefaultValue(271, "True", -999, dtSablonOptiuni) 'SP_Grup_coloane_utilaj_Afisare
        addDefaultValue(272, "True", -999, dtSablonOptiuni) 'SP_Grup_coloane_valoric_Afisare
        addDefaultValue(273, " ", -999, dtSablonOptiuni) 'SP_Recapitulatie
        addDefaultValue(274, ".", -999, dtSablonOptiuni) 'SeparatorMii
        addDefaultValue(275, ",", -999, dtSablonOptiuni) 'SeparatorZecimal
        addDefaultValue(276, " ", -999, dtSablonOptiuni) 'Setare_elemente_antet
        addDefaultValue(277, "True", -999, dtSablonOptiuni) 'Sigla_Afisare
        addDefaultValue(278, "True", -999, dtSablonOptiuni) 'Simbol_Coduri_Afisare
        addDefaultValue(279, "True", -999, dtSablonOptiuni) 'Simbol_Coduri_Tip
        addDefaultValue(280, "True", -999, dtSablonOptiuni) 'Simbolul_Denumire_coloane_separate_Afisare
        addDefaultValue(281, "True", -999, dtSablonOptiuni) 'Sir_calcul_cantitate_Afisare
        addDefaultValue(282, "True", -999, dtSablonOptiuni) 'Spor_consum_Afisare
        addDefaultValue(283, "True", -999, dtSablonOptiuni) 'Spor_consum_pret_valoare_zero_Afisare
        addDefaultValue(284, "True", -999, dtSablonOptiuni) 'Spor_pret_Afisare
        addDefaultValue(285, "True", -999, dtSablonOptiuni) 'Subtotal_Afisare
        addDefaultValue(286, "True", -999, dtSablonOptiuni) 'TVA_si_Total_cu_TVA_pe_SF/devize_cu_recapitulatia_afisata_distinct
        addDefaultValue(287, " ", -999, dtSablonOptiuni) 'Text_verticala_dreapta
        addDefaultValue(288, "True", -999, dtSablonOptiuni) 'Text_verticala_dreapta_Afisare
        addDefaultValue(289, "True", -999, dtSablonOptiuni) 'Total_Ore_Afisare
        addDefaultValue(290, "True", -999, dtSablonOptiuni) 'Total_Ore_Articol_Afisare
        addDefaultValue(291, "True", -999, dtSablonOptiuni) 'Total_Ore_Deviz_Afisare
        addDefaultValue(292, "True", -999, dtSablonOptiuni) 'Total_detaliat_pe_tip_resursa_Afisare
        addDefaultValue(293, "True", -999, dtSablonOptiuni) 'Total_ore_utilaj
        addDefaultValue(294, "True", -999, dtSablonOptiuni) 'Transport_Detaliat_Afisare
        addDefaultValue(295, "True", -999, dtSablonOptiuni) 'Transport_Detaliat_Recapitulatie_Afisare
        addDefaultValue(296, "True", -999, dtSablonOptiuni) 'Transport_santier_Tip
        addDefaultValue(297, "True", -999, dtSablonOptiuni) 'Transport_santier_tarif_Tip
        addDefaultValue(298, "True", -999, dtSablonOptiuni) 'UM_Afisare
        addDefaultValue(299, "True", -999, dtSablonOptiuni) 'UM_Cantitate_ValoareUnitara_Afisare
        addDefaultValue(300, "True", -999, dtSablonOptiuni) 'Valoare_deconturi_anterioare_explicit
        addDefaultValue(301, " ", -999, dtSablonOptiuni) 'Valoare_deviz_Tip
        addDefaultValue(302, " ", -999, dtSablonOptiuni) 'Valori_afisate_Tip

    End Sub

    ''' <summary>
    ''' Returns a new table on each call, holding every (codFisier, codOptiune) pair in
    ''' SablonOptiuniRaportare with no filter on structure, so the defaults built from it are the
    ''' same for every structure except for the codStructura column.
    ''' </summary>
    Private Function dtSablon() As dsOptiuniRaportare.SablonOptiuniRaportareDataTable
        Dim dtSablonOptiuniRap As New dsOptiuniRaportare.SablonOptiuniRaportareDataTable
        Dim sqlsSablon As String = "SELECT codFisier, codOptiune FROM SablonOptiuniRaportare"
        Dim sdaSablon As New Data.SqlClient.SqlDataAdapter(sqlsSablon, dataBaseConnectionString)
        ' addDefaultValue later looks pairs up by codFisier and codOptiune through the typed
        ' table's FindBy method, so the pairs must come in under those column names.
        sdaSablon.Fill(dtSablonOptiuniRap)
        sdaSablon.Dispose()

        Return dtSablonOptiuniRap
    End Function

    ''' <summary>
    ''' Adds one default row per file that the template pairs with this option. For example, if
    ''' option 16 is paired with files 3 and 40, two rows are added: (16, 3, structure, "2", -999)
    ''' and (16, 40, structure, "2", -999). With about 295 calls, construction does about 29,500 key
    ''' lookups.
    ''' </summary>
    Private Sub addDefaultValue(ByVal codOptiune As Long, ByVal valoareDefault As String, ByVal pozitie As Long, ByVal tabelSablon As dsOptiuniRaportare.SablonOptiuniRaportareDataTable)
        ' Probes every file code from 1 to maxFisiere inclusive. Example: if the template pairs
        ' option 5 with files 100 and 101, a row is added for file 100 and none for 101.
        For i As Integer = 1 To maxFisiere
            ' The FindBy lookup returns Nothing when the template has no such pair, and then that
            ' file gets no default row for this option.
            If Not IsNothing(tabelSablon.FindBycodFisiercodOptiune(i, codOptiune)) Then
                ' Argument order follows the generated row method: option, file, structure,
                ' default value, position; the structure always comes from _codStructura, not from
                ' the template.
                _dtOptiuniDefault.AddLink_OptiuniRaportare_StructuraRow(codOptiune, _
                                                                               i, _
                                                                               _codStructura, _
                                                                                valoareDefault, _
                                                                                 pozitie)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shared, so it needs no instance and no structure. It reads the whole OptiuniRap catalog and
    ''' does not touch _dtOptiuni or the defaults.
    ''' </summary>
    Public Shared Function optiuniInserabile() As dsOptiuniRaportare.OptiuniRapDataTable
        Dim dtOptiuni As New dsOptiuniRaportare.OptiuniRapDataTable
        ' The constant '' AS Valoare gives each returned row an empty Valoare column next to the
        ' catalog columns, ready for a caller to fill in.
        Dim sqlsSablon As String = "SELECT *, '' AS Valoare FROM OptiuniRap"
        Dim sdaSablon As New Data.SqlClient.SqlDataAdapter(sqlsSablon, dataBaseConnectionString)
        sdaSablon.Fill(dtOptiuni)

        Return dtOptiuni
    End Function

    ''' <summary>
    ''' Each member has an explicit number from 0 to 11, so moving a member in the list does not
    ''' change its value; any code that converts integers to tipCelula depends on exactly these
    ''' numbers.
    ''' </summary>
    Public Enum tipCelula
        TextBoxInt = 0
        TextBoxDec = 1
        TextBoxStr = 2
        CheckBox = 3
        Button = 4
        ComboBox = 5
        Image = 6
        ButtonEditText = 7
        TextBoxCuloare = 8
        TextBoxSiImage = 9
        TextBoxFont = 10
        SetareElementeAntet = 11
    End Enum

End Class
