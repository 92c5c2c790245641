' Keeps the application's licence rights and hardware-key states as shared, process-wide state in
' one typed dataset, so no instance is ever created. The rights table gets four fixed rows keyed
' by licence type. The current tipLicenta picks which row drepturiAplicatie returns and
' areModuleActive inspects. A second table maps key serials to a state number: SetSerieHasp stores
' a serial and getStareHasp looks it up there. initializareDefaultDrepturiAplicatie fills both
' tables and resets the licence; the rights table also fills itself on first read, but the serial
' table is filled only by that initializer.
Imports GarneTo.FormatareControale.dsDrepturiAplicatie

Public Class clsDrepturiAplicatie
#Region "variabile private"
    ''' <summary>
    ''' One dataset shared by every member and never replaced, so each refill clears and rebuilds
    ''' its tables in place; a row held from an earlier fill is detached by the Clear and no longer
    ''' in the table.
    ''' </summary>
    Private Shared _dsDrepturiAplicatie As New dsDrepturiAplicatie
    ''' <summary>
    ''' Starts as doarcitire, the same value the initializer resets to, so until a caller sets a
    ''' licence the rights row keyed 3 is the one looked up.
    ''' </summary>
    Private Shared _tipLicenta As tipuriLicenta = tipuriLicenta.doarcitire
    Private Shared _tipAplicatie As tipuriAplicatie = tipuriAplicatie.Locala
    ''' <summary>
    ''' Shown unchanged by AfiseazaMesajLipsaDreptFunctie; nothing sets it, so changing the text
    ''' means editing it here.
    ''' </summary>
    Private Shared _mesajDreptRestrictionat As String = "Licenta dumneavoastra nu va da dreptul la aceasta functie"
    ''' <summary>
    ''' Written only through SetSerieHasp and read only by getStareHasp, so the reported state
    ''' always follows the last serial stored.
    ''' </summary>
    Private Shared _serieHasp As String = "0000000000"
#End Region

#Region "clase de implementat"
    ''' <summary>
    ''' Neither fill reads tipLicenta, so the licence reset can come last. Calling this again
    ''' discards any rows added to either table at run time, and it overwrites whatever licence a
    ''' caller had already set.
    ''' </summary>
    Public Shared Sub initializareDefaultDrepturiAplicatie()
        PopulareDrepturiAplicatie()
        PopulareHaspMesajParticularizat()
        tipLicenta = tipuriLicenta.doarcitire
    End Sub
#End Region

#Region "proprietati"
    ''' <summary>
    ''' Setting this refills or checks nothing. The next read of drepturiAplicatie uses the new
    ''' value to find its row, so a value with no row, such as a number outside 1 to 4 cast to the
    ''' enum, makes that read return Nothing.
    ''' </summary>
    Public Shared Property tipLicenta() As tipuriLicenta
        Get
            Return _tipLicenta
        End Get
        Set(ByVal value As tipuriLicenta)
            _tipLicenta = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the rights table from scratch each call. The leading integers 1, 3, 2 and 4 match
    ''' the tipuriLicenta values full, doarcitire, trial and student, giving one row per licence
    ''' type; lookups go by key, so insertion order does not matter. Today is read at fill time, so
    ''' the rows keyed 1 and 3 get a date a hundred years ahead and rows 2 and 4 get today's date,
    ''' both moving with each refill.
    ''' </summary>
    Public Shared Sub PopulareDrepturiAplicatie()
        _dsDrepturiAplicatie.DrepturiAplicatie.Clear()
        _dsDrepturiAplicatie.DrepturiAplicatie.AddDrepturiAplicatieRow(1, False, Today.AddYears(100), False, False, False, False, False, False, False, True, True, True, True, True, False, False, True, True, False, False, False)
        _dsDrepturiAplicatie.DrepturiAplicatie.AddDrepturiAplicatieRow(3, False, Today.AddYears(100), False, False, False, False, False, False, False, False, False, False, False, True, False, False, False, True, False, False, False)
        _dsDrepturiAplicatie.DrepturiAplicatie.AddDrepturiAplicatieRow(2, True, Today, False, False, False, False, False, False, False, True, True, True, True, True, False, False, True, False, False, False, False)
        _dsDrepturiAplicatie.DrepturiAplicatie.AddDrepturiAplicatieRow(4, True, Today, False, False, False, False, False, False, False, True, False, False, True, True, False, False, True, False, False, False, False)
        ' Marks the freshly added rows as unchanged, so the dataset reports no pending changes
        ' right after a fill.
        _dsDrepturiAplicatie.AcceptChanges()
    End Sub

    Public Shared Property tipAplicatie() As tipuriAplicatie
        Get
            Return _tipAplicatie
        End Get
        Set(ByVal value As tipuriAplicatie)
            _tipAplicatie = value
        End Set
    End Property

    ''' <summary>
    ''' Fills the table lazily when it is empty, so a caller gets a row even if the initializer
    ''' never ran. The row returned is the live row in the shared table, so edits to its fields
    ''' change the rights every later caller sees. If no row carries the current licence key, Find
    ''' returns Nothing.
    ''' </summary>
    Public Shared ReadOnly Property drepturiAplicatie() As _
                                        DrepturiAplicatieRow
        Get
            If _dsDrepturiAplicatie.DrepturiAplicatie.Rows.Count = 0 Then
                PopulareDrepturiAplicatie()
            End If
            ' Commits any edits callers made through a previously returned row; the key lookup
            ' below does not depend on this.
            _dsDrepturiAplicatie.AcceptChanges()
            Return _dsDrepturiAplicatie.DrepturiAplicatie.FindByTipLicenta(_tipLicenta)
        End Get
    End Property

    ''' <summary>
    ''' True when at least one of the six module flags is set on the current licence's row. Each
    ''' flag re-reads drepturiAplicatie, repeating the empty check, the commit and the lookup, and
    ''' AndAlso stops at the first True. Example: a row with only Decontare set reads False for
    ''' Antemasuratoare and Ofertare, stops at Decontare and returns True. A licence with no row
    ''' makes the first read throw a NullReferenceException.
    ''' </summary>
    Public Shared ReadOnly Property areModuleActive() As Boolean
        Get
            _dsDrepturiAplicatie.AcceptChanges()
            If drepturiAplicatie.Antemasuratoare = False AndAlso
                drepturiAplicatie.Ofertare = False AndAlso
                drepturiAplicatie.Decontare = False AndAlso
                drepturiAplicatie.DevizGeneral = False AndAlso
                drepturiAplicatie.ConstructPM = False AndAlso
                drepturiAplicatie.ComparativInvestitii = False Then
                Return False
            Else : Return True
            End If
        End Get
    End Property

    ''' <summary>
    ''' Shows the fixed restriction text in a plain message box with no title or owner and blocks
    ''' until the user closes it. It checks no right itself, so callers decide when to deny a
    ''' function.
    ''' </summary>
    Public Shared Sub AfiseazaMesajLipsaDreptFunctie()
        Windows.Forms.MessageBox.Show(_mesajDreptRestrictionat)
    End Sub

    ''' <summary>
    ''' Friend, so only code in this assembly can change the serial. The string is stored as given,
    ''' and the next getStareHasp compares it with the serials in the state table.
    ''' </summary>
    Friend Shared WriteOnly Property SetSerieHasp() As String
        Set(ByVal value As String)
            _serieHasp = value
        End Set
    End Property

    ''' <summary>
    ''' Desktop aliases Locala, so a stored value of 1 cannot tell the two apart. Within this file
    ''' the enum is only held and returned by tipAplicatie.
    ''' </summary>
    Public Enum tipuriAplicatie
        Locala = 1
        Cloud
        Desktop = Locala
        Retea
        Beneficiar
        Firma
        Master
        ServerWAN
        Terminal
    End Enum

    ''' <summary>
    ''' Values 1 to 4 are the keys of the four rows PopulareDrepturiAplicatie adds, so a new member
    ''' here needs a matching row there or drepturiAplicatie returns Nothing for it. The aliases
    ''' share these numbers, so Demo and trial select the same row.
    ''' </summary>
    Public Enum tipuriLicenta
        full = 1
        trial
        doarcitire
        student
        ' the names the main window shows the licence type by
        [Single] = full
        Demo = trial
        [ReadOnly] = doarcitire
        Studenti = student
    End Enum
#End Region

#Region "functii pentru 'push to live'"
    ''' <summary>
    ''' Each call builds a new ArrayList of serial strings, so a caller can change the list it gets
    ''' without affecting later calls. Nothing in this file reads these lists; any membership test
    ''' is left to the caller and compares strings.
    ''' </summary>
    Public Shared Function ClientiCuDreptUtilizareOptRap_176() As ArrayList
        Dim d As New ArrayList
        d.Add("1032406598")
        d.Add("1679782079")
        d.Add("478338802")
        d.Add("687960216")
        d.Add("994779321")
        d.Add("1185034710")
        d.Add("744733578")
        Return d
    End Function

    ''' <summary>
    ''' Same pattern as above: a new single-entry list on every call.
    ''' </summary>
    Public Shared Function ClientiCuDreptUtilizareOptRap_184() As ArrayList
        Dim d As New ArrayList
        d.Add("586177824")
        Return d
    End Function

    ''' <summary>
    ''' Same pattern: a new three-entry list on every call, for the caller to test against.
    ''' </summary>
    Public Shared Function ClientiCuDreptUtilizareOptRap_189() As ArrayList
        Dim d As New ArrayList
        d.Add("111024373")
        d.Add("708951220")
        d.Add("1775364564")
        Return d
    End Function
#End Region

#Region "functii haspuri"
    ''' <summary>
    ''' Rebuilds the serial table, pairing each serial string with a state number that getStareHasp
    ''' casts to tipStareHasp. No row uses 0, so liber only ever comes from a serial absent from the
    ''' table. SerieHasp is the key FindBySerieHasp searches, so listing a serial twice would make
    ''' its second add throw. Unlike the rights table, nothing refills this one on demand, so it
    ''' stays empty until initializareDefaultDrepturiAplicatie runs.
    ''' </summary>
    Private Shared Sub PopulareHaspMesajParticularizat()
        _dsDrepturiAplicatie.MesajeParticularizateHASP.Clear()
        ' Rows with state 1, which getStareHasp reports as furat; this block continues through the
        ' two blank-separated groups below.
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1154487924", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1646662057", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("760980452", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1618757362", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1335681410", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1939048495", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1549124802", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("408551141", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1683044768", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1312612955", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1941058925", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1136375149", 1)

        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1032406598", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1880765868", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1351443265", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1255097210", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1386070520", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1078707309", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1967047887", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1471304449", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("388108508", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("948628490", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1710101449", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("598780099", 1)

        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1458523511", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1036827765", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("2086149968", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("504077416", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("228830398", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1383814932", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1943678773", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("162620466", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("2120792556", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("222474463", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1793463702", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1794736988", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1975824332", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("541479402", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("715114831", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("562525813", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("187772841", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("447513279", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("395872871", 1)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("582298847", 1)

        ' Rows with state 2, reported as defect.
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("2130999675", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1397186062", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("587599570", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("294822035", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1673940711", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("985008576", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1884238002", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("455114047", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("838920274", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("592429796", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1622335214", 2)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1510903733", 2)

        ' Rows with state 3, reported as dezactivat; every remaining group down to the end of the
        ' method uses this same state.
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1457218757", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1513606738", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1362242594", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("847873773", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("2101687962", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("944011369", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("505032682", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("676812896", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1820985313", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("2080058741", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1491704688", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("992686388", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1652082191", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("984162836", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("181182538", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1955214519", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("278922437", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("947518599", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1918708183", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1848927593", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1709513808", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1626521113", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1917155029", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("612542374", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1810885390", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1401375923", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1664017942", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("392561649", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1723435283", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1805376497", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("561237696", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("358827042", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("888341230", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("750523852", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("876690515", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1466578945", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("16635714", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("35768958", 3)

        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1822958219", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("242329688", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1006039154", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("699081064", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1204195009", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("2136267978", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("448343790", 3)

        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("174168433", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("592223731", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("759972887", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("241825853", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1656406537", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1323055326", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1309267384", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1320303210", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1622318120", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1859451428", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("922145340", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1986640496", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("206519902", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("248004051", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("1024923550", 3)
        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("294707575", 3)

        _dsDrepturiAplicatie.MesajeParticularizateHASP.AddMesajeParticularizateHASPRow("13474943001", 3)

    End Sub

    ''' <summary>
    ''' The numbers are the Stare values stored in the serial table and cast in directly, so a
    ''' stored number outside 0 to 3 would come back as an unnamed enum value.
    ''' </summary>
    Public Enum tipStareHasp
        liber = 0
        furat = 1
        defect = 2
        dezactivat = 3
        ' a serial with no message of its own: its licence is active
        licentaActiva = liber
    End Enum

    ''' <summary>
    ''' Looks up the serial last stored through SetSerieHasp. If the serial table was never filled,
    ''' the lookup finds nothing for every serial and the result is liber. On a hit the find runs
    ''' twice, once to test and once to read Stare. Example: a serial stored with state 2 returns
    ''' defect.
    ''' </summary>
    Public Shared ReadOnly Property getStareHasp() As tipStareHasp
        Get
            If _dsDrepturiAplicatie.MesajeParticularizateHASP.FindBySerieHasp(_serieHasp) Is Nothing Then
                Return tipStareHasp.liber
            Else
                Return CType(_dsDrepturiAplicatie.MesajeParticularizateHASP.FindBySerieHasp(_serieHasp).Stare, tipStareHasp)
            End If
        End Get
    End Property
#End Region

End Class
