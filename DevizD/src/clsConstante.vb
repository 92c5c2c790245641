' Supplies the program's build identity and two start-up checks, all through Shared members. The
' build number [internal] feeds VariantaString, which calls getVariantaComerciala to map it
' through an in-memory table to a display name and, for non-public builds, append a fixed suffix.
' verificareVersiuniDLLDB compares each library version constant with a literal and, when any
' differ, asks the user through a dialog whether to continue. codUtilizatorConectat reads the
' local user name from the registry, looks up its code in the Utilizator table, and caches the
' result in a Shared field once a lookup succeeds. Option Compare Text on this line makes every
' string = and <> in the file a case-insensitive text comparison.
Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.SqlServer.Smo
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

''' <summary>
''' Holds only Shared members: build and compatibility numbers, the table that turns a build number
''' into the name users see, the check that the bundled libraries carry the expected version, and
''' the cached code of the user stored as local in the registry. Nothing here needs an instance.
''' </summary>
Public Class clsConstante
    ''' <summary>
    ''' The three build values below are separate literals that currently all read 493. Changing
    ''' [internal] leaves versDbCompatibil and internalString as they were, so each must be edited
    ''' on its own.
    ''' </summary>
    Public Const versDbCompatibil As String = "493"
    ''' <summary>
    ''' [internal] is also the key of the last row in the getVariantaComerciala table and the input
    ''' VariantaString formats, so raising it moves that row to the new number.
    ''' </summary>
    Public Const [internal] As Integer = 493
    ''' <summary>
    ''' Public Const values such as this one are copied into each assembly that references them when
    ''' that assembly compiles. A caller built against an older copy keeps the old text until it is
    ''' rebuilt, whereas numePachet, being a function, has no such lag.
    ''' </summary>
    Public Const internalString As String = "493"
    ''' <summary>
    ''' Each compatibility number is its own string literal, unrelated to [internal] and to the
    ''' others. Because they are strings, any ordering comparison on them is textual: "440" sorts
    ''' after "1000", so only equality behaves as it would on numbers.
    ''' </summary>
    Public Const versiuneXmlCompatibilNorme As String = "440"
    Public Const versiuneXmlCompatibilOferte As String = "123"
    ''' <summary>
    ''' Reads 491, two below [internal], but no expression links them, so raising the build number
    ''' leaves this value where it is.
    ''' </summary>
    Public Const versiuneXmlCompatibilIndici As String = "491"
    Public Const versiuneXmlCompatibilRecapitulatii As String = "134"
    Public Const versiuneXmlCompatibilResurse As String = "328"
    ''' <summary>
    ''' Its name spells XML in capitals, unlike the five above. Visual Basic names are
    ''' case-insensitive, so callers may write it either way, and another member that differs from
    ''' it only in case would not compile.
    ''' </summary>
    Public Const versiuneXMLCompatibilOptiuniRaportare As String = "231"

    ''' <summary>
    ''' Each of these must equal the literal its own line in verificareVersiuniDLLDB compares
    ''' against, or that line adds an entry to the mismatch dialog. Raising the expected version
    ''' means changing the constant and the literal on its check line, which appears there twice.
    ''' </summary>
    Private Const _versiune_dalreNor As String = "485"
    ''' <summary>
    ''' Being Private, these are visible only inside this class. Their values are fixed when this
    ''' assembly compiles, so the comparisons in verificareVersiuniDLLDB match two values shipped in
    ''' the same build rather than anything read from the library files at run time.
    ''' </summary>
    Private Const _versiune_ClipboardValues As String = "485"
    Private Const _versiune_CommonControls As String = "485"
    Private Const _versiune_CommonControlsSharp As String = "485"
    Private Const _versiune_ComparativInvestitii As String = "485"
    Private Const _versiune_ConstructPM As String = "485"
    Private Const _versiune_Controale As String = "485"
    Private Const _versiune_dataSets As String = "485"
    Private Const _versiune_DataSourceComponents As String = "485"
    Private Const _versiune_DevizGeneral As String = "485"
    Private Const _versiune_Diagnoza As String = "485"
    Private Const _versiune_ErrorReporting As String = "485"
    Private Const _versiune_ExprParser As String = "485"
    Private Const _versiune_FormatareControale As String = "485"
    Private Const _versiune_PMClase As String = "485"
    Private Const _versiune_PMDatasets As String = "485"
    Private Const _versiune_PMImport As String = "485"
    Private Const _versiune_ReportTools As String = "485"
    Private Const _versiune_UpdateVariantaPM As String = "485"
    Private Const _versiune_Utilitare As String = "485"

    ''' <summary>
    ''' The rebuild rule noted for internalString applies to these as well: each referencing
    ''' assembly holds its own copy of the text from the time it compiled.
    ''' </summary>
    Public Const _codHaspVelleVia As String = "934504003"
    Public Const _codHaspIon As String = "2020221449"
    ''' <summary>
    ''' Stored as text, this value keeps its exact characters, sign included. A caller that compares
    ''' it as a string would treat "-1" and "-01" as different, while one that converts it with CInt
    ''' gets the Integer -1 from either.
    ''' </summary>
    Public Const _codHaspMelrerix As String = "-1"
    ''' <summary>
    ''' The surrounding spaces are part of the value, so callers receive them unless they trim.
    ''' </summary>
    Public Shared released As String = " 05.09.2024-14:00 "

    ''' <summary>
    ''' Returns the same literal on every call. As a function rather than a Const, its text is
    ''' fetched from this assembly at run time, so callers pick up a change without being
    ''' recompiled.
    ''' </summary>
    Public Shared Function numePachet() As String
        Return "InterSOFT Deviz Profesional 2011"
    End Function
    ''' <summary>
    ''' Public, so it can be read without going through the property, but it only holds what the
    ''' last read of VariantaString computed or the last assignment stored.
    ''' </summary>
    Public Shared _VariantaString As String = ""
    ''' <summary>
    ''' With [internal] at 493 and _versiunePublica True, a read traces as
    ''' getVariantaComerciala("493", False): the row keyed 493 gives "7.0 build 493", no ".rest"
    ''' part follows, and no suffix is added, so "7.0 build 493" is returned. Each read also
    ''' rebuilds the whole lookup table.
    ''' </summary>
    Public Shared Property VariantaString() As String
        Get
            ' Every read rebuilds the value from [internal], so anything assigned through the
            ' setter is replaced at the next read. Passing Not _versiunePublica means a public
            ' build leaves the _InternalBuild suffix off.
            _VariantaString = getVariantaComerciala([internal].ToString, Not _versiunePublica)
            ' Returns the field that was just written, so the result and _VariantaString match at
            ' this point. Because nothing is locked, a read or assignment on another thread can
            ' replace the field immediately afterwards.
            Return _VariantaString
        End Get
        Set(ByVal value As String)
            ' Stores the value as given, with no formatting or check, so Nothing or any text is
            ' accepted. It can be seen only through the public field, and only until the property
            ' is next read.
            _VariantaString = value
        End Set
    End Property
    ''' <summary>
    ''' Turns a technical version of the form "major" or "major.rest" into the name shown to users,
    ''' keeping any ".rest" part as typed and optionally appending _InternalBuild. The major part
    ''' must be a whole number within Integer range, and a Nothing argument throws at Split.
    ''' </summary>
    Public Shared Function getVariantaComerciala(ByVal variantaTehnica As String, ByVal afiseazaInternalBuild As Boolean) As String
        ' The argument is used under both names below. The copy feeds Split, while the original
        ' feeds the length test and Substring. Strings are immutable, so both names refer to the
        ' same unchanged text.
        Dim varTehnica As String = variantaTehnica
        ' Everything before the first dot is the lookup key; "493.2" gives "493". A string without
        ' dots comes back whole from Split.
        Dim varTehnicaPrincipala As String = varTehnica.Split(CChar("."))(0)
        ' Stays empty when no dot follows the major part, so for "493" the result is only the name
        ' plus the optional suffix. For "493." it becomes "." alone, because Split yields "493"
        ' and the lengths differ by one.
        Dim internalBuild As String = ""
        ' The rest, dot included, is carried to the output unchanged: "493.2" gives ".2", while
        ' "493" gives "" because both lengths are equal.
        If variantaTehnica.Length > varTehnicaPrincipala.Length Then internalBuild = variantaTehnica.Substring(varTehnicaPrincipala.Length)
        ' The table is rebuilt on every call. FindByVersiuneTehnica means VersiuneTehnica is the
        ' primary key, so adding two rows with the same number throws ConstraintException here.
        Dim tabelCorespondente As dsConstante.CorespondentTehnicPublicDataTable = New dsConstante.CorespondentTehnicPublicDataTable
        ' Numbers 1 to 100 have no row and fall through to the bracketed form.
        tabelCorespondente.AddCorespondentTehnicPublicRow(0, "4.0 Beta")
        ' From key 101 on, each row's key is one greater than the key of the row before, up to
        ' 492, and the last row takes [internal]. The order in which rows are added does not
        ' affect FindByVersiuneTehnica, which looks up by key.
        tabelCorespondente.AddCorespondentTehnicPublicRow(101, "4.0")
        tabelCorespondente.AddCorespondentTehnicPublicRow(102, "4.0 SP 1")
        tabelCorespondente.AddCorespondentTehnicPublicRow(103, "4.0 SP 2")
        tabelCorespondente.AddCorespondentTehnicPublicRow(104, "4.0 SP 3")
        tabelCorespondente.AddCorespondentTehnicPublicRow(105, "5.0")
        tabelCorespondente.AddCorespondentTehnicPublicRow(106, "5.0 SP 1")
        tabelCorespondente.AddCorespondentTehnicPublicRow(107, "5.0 SP 2")
        tabelCorespondente.AddCorespondentTehnicPublicRow(108, "5.0 SP 3")
        tabelCorespondente.AddCorespondentTehnicPublicRow(109, "5.0 SP 4")
        tabelCorespondente.AddCorespondentTehnicPublicRow(110, "5.0 SP 5")
        tabelCorespondente.AddCorespondentTehnicPublicRow(111, "5.0 SP 6")
        tabelCorespondente.AddCorespondentTehnicPublicRow(112, "5.0 SP 7")
        tabelCorespondente.AddCorespondentTehnicPublicRow(113, "5.0 SP 8")
        tabelCorespondente.AddCorespondentTehnicPublicRow(114, "5.0 SP 9")
        tabelCorespondente.AddCorespondentTehnicPublicRow(115, "5.0 SP 10")
        tabelCorespondente.AddCorespondentTehnicPublicRow(116, "5.0 SP 11")
        tabelCorespondente.AddCorespondentTehnicPublicRow(117, "5.0 SP 12")
        tabelCorespondente.AddCorespondentTehnicPublicRow(118, "5.0 SP 13")
        tabelCorespondente.AddCorespondentTehnicPublicRow(119, "5.0 SP 14")
        tabelCorespondente.AddCorespondentTehnicPublicRow(120, "5.0 SP 15")
        tabelCorespondente.AddCorespondentTehnicPublicRow(121, "5.0 SP 16")
        tabelCorespondente.AddCorespondentTehnicPublicRow(122, "5.0 SP 17")
        tabelCorespondente.AddCorespondentTehnicPublicRow(123, "5.0 SP 18")
        tabelCorespondente.AddCorespondentTehnicPublicRow(124, "5.0 SP 19")
        tabelCorespondente.AddCorespondentTehnicPublicRow(125, "5.0 SP 20")
        tabelCorespondente.AddCorespondentTehnicPublicRow(126, "5.0 SP 21")
        tabelCorespondente.AddCorespondentTehnicPublicRow(127, "5.0 SP 22")
        tabelCorespondente.AddCorespondentTehnicPublicRow(128, "5.0 SP 23")
        tabelCorespondente.AddCorespondentTehnicPublicRow(129, "5.0 SP 24")
        tabelCorespondente.AddCorespondentTehnicPublicRow(130, "5.0 SP 25")
        tabelCorespondente.AddCorespondentTehnicPublicRow(131, "5.0 SP 26")
        tabelCorespondente.AddCorespondentTehnicPublicRow(132, "5.0 SP 27")
        tabelCorespondente.AddCorespondentTehnicPublicRow(133, "5.0 SP 28")
        tabelCorespondente.AddCorespondentTehnicPublicRow(134, "5.0 SP 29")
        ' Display names need not follow key order. Key 108 reads "5.0 SP 3", keys up to 134 climb
        ' to "5.0 SP 29", and key 135 returns to "5.0 SP 3 build 135". Lookup uses the key alone,
        ' so the text is free-form and is never compared.
        tabelCorespondente.AddCorespondentTehnicPublicRow(135, "5.0 SP 3 build 135")
        tabelCorespondente.AddCorespondentTehnicPublicRow(136, "5.0 SP 3 build 136")
        tabelCorespondente.AddCorespondentTehnicPublicRow(137, "5.0 SP 3 build 137")
        tabelCorespondente.AddCorespondentTehnicPublicRow(138, "5.0 SP 3 build 138")
        tabelCorespondente.AddCorespondentTehnicPublicRow(139, "5.0 SP 4 build 139")
        tabelCorespondente.AddCorespondentTehnicPublicRow(140, "5.0 SP 4 build 140")
        tabelCorespondente.AddCorespondentTehnicPublicRow(141, "5.0 SP 4 build 141")
        tabelCorespondente.AddCorespondentTehnicPublicRow(142, "5.0 SP 4 build 142")
        tabelCorespondente.AddCorespondentTehnicPublicRow(143, "5.0 SP 4 build 143")
        tabelCorespondente.AddCorespondentTehnicPublicRow(144, "5.0 SP 4 build 144")
        tabelCorespondente.AddCorespondentTehnicPublicRow(145, "5.0 SP 4 build 145")
        tabelCorespondente.AddCorespondentTehnicPublicRow(146, "5.0 SP 4 build 146")
        tabelCorespondente.AddCorespondentTehnicPublicRow(147, "5.0 SP 4 build 147")
        tabelCorespondente.AddCorespondentTehnicPublicRow(148, "5.0 SP 4 build 148")
        tabelCorespondente.AddCorespondentTehnicPublicRow(149, "5.0 SP 4 build 149")
        tabelCorespondente.AddCorespondentTehnicPublicRow(150, "5.0 SP 4 build 150")
        tabelCorespondente.AddCorespondentTehnicPublicRow(151, "5.0 SP 4 build 151")
        tabelCorespondente.AddCorespondentTehnicPublicRow(152, "5.0 SP 4 build 152")
        tabelCorespondente.AddCorespondentTehnicPublicRow(153, "5.0 SP 4 build 153")
        tabelCorespondente.AddCorespondentTehnicPublicRow(154, "5.0 SP 4 build 154")
        tabelCorespondente.AddCorespondentTehnicPublicRow(155, "5.0 SP 4 build 155")
        tabelCorespondente.AddCorespondentTehnicPublicRow(156, "5.0 SP 4 build 156")
        tabelCorespondente.AddCorespondentTehnicPublicRow(157, "5.0 SP 4 build 157")
        ' A service-pack boundary exists only where the text changes: 157 still reads SP 4 and 158
        ' reads SP 5. Tracing "157.9" without the suffix, the major part 157 finds the previous
        ' row and ".9" is appended, giving "5.0 SP 4 build 157.9".
        tabelCorespondente.AddCorespondentTehnicPublicRow(158, "5.0 SP 5 build 158")
        tabelCorespondente.AddCorespondentTehnicPublicRow(159, "5.0 SP 5 build 159")
        tabelCorespondente.AddCorespondentTehnicPublicRow(160, "5.0 SP 5 build 160")
        tabelCorespondente.AddCorespondentTehnicPublicRow(161, "5.0 SP 5 build 161")
        tabelCorespondente.AddCorespondentTehnicPublicRow(162, "5.0 SP 5 build 162")
        tabelCorespondente.AddCorespondentTehnicPublicRow(163, "5.0 SP 5 build 163")
        tabelCorespondente.AddCorespondentTehnicPublicRow(164, "5.0 SP 5 build 164")
        tabelCorespondente.AddCorespondentTehnicPublicRow(165, "5.0 SP 5 build 165")
        tabelCorespondente.AddCorespondentTehnicPublicRow(166, "5.0 SP 5 build 166")
        tabelCorespondente.AddCorespondentTehnicPublicRow(167, "5.0 SP 5 build 167")
        tabelCorespondente.AddCorespondentTehnicPublicRow(168, "5.0 SP 5 build 168")
        tabelCorespondente.AddCorespondentTehnicPublicRow(169, "5.0 SP 5 build 169")
        ' The major number shown, here 6.0, comes only from this text, and nothing derives it from
        ' the key. Moving the 6.0 boundary therefore means editing the strings of every row
        ' concerned.
        tabelCorespondente.AddCorespondentTehnicPublicRow(170, "6.0 build 170")
        tabelCorespondente.AddCorespondentTehnicPublicRow(171, "6.0 build 171")
        tabelCorespondente.AddCorespondentTehnicPublicRow(172, "6.0 build 172")
        tabelCorespondente.AddCorespondentTehnicPublicRow(173, "6.0 build 173")
        tabelCorespondente.AddCorespondentTehnicPublicRow(174, "6.0 build 174")
        tabelCorespondente.AddCorespondentTehnicPublicRow(175, "6.0 build 175")
        tabelCorespondente.AddCorespondentTehnicPublicRow(176, "6.0 build 176")
        tabelCorespondente.AddCorespondentTehnicPublicRow(177, "6.0 build 177")
        tabelCorespondente.AddCorespondentTehnicPublicRow(178, "6.0 build 178")
        tabelCorespondente.AddCorespondentTehnicPublicRow(179, "6.0 build 179")
        tabelCorespondente.AddCorespondentTehnicPublicRow(180, "6.0 build 180")
        tabelCorespondente.AddCorespondentTehnicPublicRow(181, "6.0 build 181")
        tabelCorespondente.AddCorespondentTehnicPublicRow(182, "6.0 build 182")
        tabelCorespondente.AddCorespondentTehnicPublicRow(183, "6.0 build 183")
        tabelCorespondente.AddCorespondentTehnicPublicRow(184, "6.0 build 184")
        tabelCorespondente.AddCorespondentTehnicPublicRow(185, "6.0 build 185")
        tabelCorespondente.AddCorespondentTehnicPublicRow(186, "6.0 build 186")
        tabelCorespondente.AddCorespondentTehnicPublicRow(187, "6.0 build 187")
        tabelCorespondente.AddCorespondentTehnicPublicRow(188, "6.0 build 188")
        tabelCorespondente.AddCorespondentTehnicPublicRow(189, "6.0 build 189")
        tabelCorespondente.AddCorespondentTehnicPublicRow(190, "6.0 build 190")
        tabelCorespondente.AddCorespondentTehnicPublicRow(191, "6.0 build 191")
        tabelCorespondente.AddCorespondentTehnicPublicRow(192, "6.0 build 192")
        tabelCorespondente.AddCorespondentTehnicPublicRow(193, "6.0 build 193")
        tabelCorespondente.AddCorespondentTehnicPublicRow(194, "6.0 build 194")
        tabelCorespondente.AddCorespondentTehnicPublicRow(195, "6.0 build 195")
        tabelCorespondente.AddCorespondentTehnicPublicRow(196, "6.0 build 196")
        tabelCorespondente.AddCorespondentTehnicPublicRow(197, "6.0 build 197")
        tabelCorespondente.AddCorespondentTehnicPublicRow(198, "6.0 build 198")
        tabelCorespondente.AddCorespondentTehnicPublicRow(199, "6.0 build 199")
        tabelCorespondente.AddCorespondentTehnicPublicRow(200, "6.0 build 200")
        tabelCorespondente.AddCorespondentTehnicPublicRow(201, "6.0 build 201")
        tabelCorespondente.AddCorespondentTehnicPublicRow(202, "6.0 build 202")
        tabelCorespondente.AddCorespondentTehnicPublicRow(203, "6.0 build 203")
        tabelCorespondente.AddCorespondentTehnicPublicRow(204, "6.0 build 204")
        tabelCorespondente.AddCorespondentTehnicPublicRow(205, "6.0 build 205")
        tabelCorespondente.AddCorespondentTehnicPublicRow(206, "6.0 build 206")
        tabelCorespondente.AddCorespondentTehnicPublicRow(207, "6.0 build 207")
        tabelCorespondente.AddCorespondentTehnicPublicRow(208, "6.0 build 208")
        tabelCorespondente.AddCorespondentTehnicPublicRow(209, "6.0 build 209")
        tabelCorespondente.AddCorespondentTehnicPublicRow(210, "6.0 build 210")
        tabelCorespondente.AddCorespondentTehnicPublicRow(211, "6.0 build 211")
        tabelCorespondente.AddCorespondentTehnicPublicRow(212, "6.0 build 212")
        tabelCorespondente.AddCorespondentTehnicPublicRow(213, "6.0 build 213")
        tabelCorespondente.AddCorespondentTehnicPublicRow(214, "6.0 build 214")
        tabelCorespondente.AddCorespondentTehnicPublicRow(215, "6.0 build 215")
        tabelCorespondente.AddCorespondentTehnicPublicRow(216, "6.0 build 216")
        tabelCorespondente.AddCorespondentTehnicPublicRow(217, "6.0 build 217")
        tabelCorespondente.AddCorespondentTehnicPublicRow(218, "6.0 build 218")
        tabelCorespondente.AddCorespondentTehnicPublicRow(219, "6.0 build 219")
        tabelCorespondente.AddCorespondentTehnicPublicRow(220, "6.0 build 220")
        tabelCorespondente.AddCorespondentTehnicPublicRow(221, "6.0 build 221")
        tabelCorespondente.AddCorespondentTehnicPublicRow(222, "6.0 build 222")
        tabelCorespondente.AddCorespondentTehnicPublicRow(223, "6.0 build 223")
        tabelCorespondente.AddCorespondentTehnicPublicRow(224, "6.0 build 224")
        tabelCorespondente.AddCorespondentTehnicPublicRow(225, "6.0 build 225")
        tabelCorespondente.AddCorespondentTehnicPublicRow(226, "6.0 build 226")
        tabelCorespondente.AddCorespondentTehnicPublicRow(227, "6.0 build 227")
        tabelCorespondente.AddCorespondentTehnicPublicRow(228, "6.0 build 228")
        tabelCorespondente.AddCorespondentTehnicPublicRow(229, "6.0 build 229")
        tabelCorespondente.AddCorespondentTehnicPublicRow(230, "6.0 build 230")
        tabelCorespondente.AddCorespondentTehnicPublicRow(231, "6.0 build 231")
        tabelCorespondente.AddCorespondentTehnicPublicRow(232, "6.0 build 232")
        tabelCorespondente.AddCorespondentTehnicPublicRow(233, "6.0 build 233")
        tabelCorespondente.AddCorespondentTehnicPublicRow(234, "6.0 build 234")
        tabelCorespondente.AddCorespondentTehnicPublicRow(235, "6.0 build 235")
        tabelCorespondente.AddCorespondentTehnicPublicRow(236, "6.0 build 236")
        tabelCorespondente.AddCorespondentTehnicPublicRow(237, "6.0 build 237")
        ' The table is rebuilt inside every call, so a duplicate key anywhere in this list would
        ' make every call throw, including each read of VariantaString, and not only lookups of
        ' that key.
        tabelCorespondente.AddCorespondentTehnicPublicRow(238, "6.0 SP 1 build 238")
        tabelCorespondente.AddCorespondentTehnicPublicRow(239, "6.0 SP 1 build 239")
        tabelCorespondente.AddCorespondentTehnicPublicRow(240, "6.0 SP 1 build 240")
        tabelCorespondente.AddCorespondentTehnicPublicRow(241, "6.0 SP 1 build 241")
        tabelCorespondente.AddCorespondentTehnicPublicRow(242, "6.0 SP 1 build 242")
        tabelCorespondente.AddCorespondentTehnicPublicRow(243, "6.0 SP 1 build 243")
        tabelCorespondente.AddCorespondentTehnicPublicRow(244, "6.0 SP 1 build 244")
        tabelCorespondente.AddCorespondentTehnicPublicRow(245, "6.0 SP 1 build 245")
        tabelCorespondente.AddCorespondentTehnicPublicRow(246, "6.0 SP 1 build 246")
        tabelCorespondente.AddCorespondentTehnicPublicRow(247, "6.0 SP 1 build 247")
        tabelCorespondente.AddCorespondentTehnicPublicRow(248, "6.0 SP 1 build 248")
        tabelCorespondente.AddCorespondentTehnicPublicRow(249, "6.0 SP 1 build 249")
        tabelCorespondente.AddCorespondentTehnicPublicRow(250, "6.0 SP 1 build 250")
        tabelCorespondente.AddCorespondentTehnicPublicRow(251, "6.0 SP 1 build 251")
        tabelCorespondente.AddCorespondentTehnicPublicRow(252, "6.0 SP 1 build 252")
        tabelCorespondente.AddCorespondentTehnicPublicRow(253, "6.0 SP 1 build 253")
        tabelCorespondente.AddCorespondentTehnicPublicRow(254, "6.0 SP 1 build 254")
        tabelCorespondente.AddCorespondentTehnicPublicRow(255, "6.0 SP 1 build 255")
        tabelCorespondente.AddCorespondentTehnicPublicRow(256, "6.0 SP 1 build 256")
        tabelCorespondente.AddCorespondentTehnicPublicRow(257, "6.0 SP 1 build 257")
        tabelCorespondente.AddCorespondentTehnicPublicRow(258, "6.0 SP 1 build 258")
        tabelCorespondente.AddCorespondentTehnicPublicRow(259, "6.0 SP 1 build 259")
        tabelCorespondente.AddCorespondentTehnicPublicRow(260, "6.0 SP 1 build 260")
        tabelCorespondente.AddCorespondentTehnicPublicRow(261, "6.0 SP 1 build 261")
        tabelCorespondente.AddCorespondentTehnicPublicRow(262, "6.0 SP 1 build 262")
        tabelCorespondente.AddCorespondentTehnicPublicRow(263, "6.0 SP 1 build 263")
        tabelCorespondente.AddCorespondentTehnicPublicRow(264, "6.0 SP 1 build 264")
        tabelCorespondente.AddCorespondentTehnicPublicRow(265, "6.0 SP 1 build 265")
        tabelCorespondente.AddCorespondentTehnicPublicRow(266, "6.0 SP 1 build 266")
        tabelCorespondente.AddCorespondentTehnicPublicRow(267, "6.0 SP 1 build 267")
        tabelCorespondente.AddCorespondentTehnicPublicRow(268, "6.0 SP 1 build 268")
        tabelCorespondente.AddCorespondentTehnicPublicRow(269, "6.0 SP 1 build 269")
        tabelCorespondente.AddCorespondentTehnicPublicRow(270, "6.0 SP 1 build 270")
        tabelCorespondente.AddCorespondentTehnicPublicRow(271, "6.0 SP 1 build 271")
        tabelCorespondente.AddCorespondentTehnicPublicRow(272, "6.0 SP 1 build 272")
        tabelCorespondente.AddCorespondentTehnicPublicRow(273, "6.0 SP 1 build 273")
        tabelCorespondente.AddCorespondentTehnicPublicRow(274, "6.0 SP 1 build 274")
        ' Tracing ("300", False): Split gives "300" with no rest, CInt gives 300, this run holds
        ' key 300, and the result is "7.0 build 300" with nothing appended.
        tabelCorespondente.AddCorespondentTehnicPublicRow(275, "7.0 build 275")
        tabelCorespondente.AddCorespondentTehnicPublicRow(276, "7.0 build 276")
        tabelCorespondente.AddCorespondentTehnicPublicRow(277, "7.0 build 277")
        tabelCorespondente.AddCorespondentTehnicPublicRow(278, "7.0 build 278")
        tabelCorespondente.AddCorespondentTehnicPublicRow(279, "7.0 build 279")
        tabelCorespondente.AddCorespondentTehnicPublicRow(280, "7.0 build 280")
        tabelCorespondente.AddCorespondentTehnicPublicRow(281, "7.0 build 281")
        tabelCorespondente.AddCorespondentTehnicPublicRow(282, "7.0 build 282")
        tabelCorespondente.AddCorespondentTehnicPublicRow(283, "7.0 build 283")
        tabelCorespondente.AddCorespondentTehnicPublicRow(284, "7.0 build 284")
        tabelCorespondente.AddCorespondentTehnicPublicRow(285, "7.0 build 285")
        tabelCorespondente.AddCorespondentTehnicPublicRow(286, "7.0 build 286")
        tabelCorespondente.AddCorespondentTehnicPublicRow(287, "7.0 build 287")
        tabelCorespondente.AddCorespondentTehnicPublicRow(288, "7.0 build 288")
        tabelCorespondente.AddCorespondentTehnicPublicRow(289, "7.0 build 289")
        tabelCorespondente.AddCorespondentTehnicPublicRow(290, "7.0 build 290")
        tabelCorespondente.AddCorespondentTehnicPublicRow(291, "7.0 build 291")
        tabelCorespondente.AddCorespondentTehnicPublicRow(292, "7.0 build 292")
        tabelCorespondente.AddCorespondentTehnicPublicRow(293, "7.0 build 293")
        tabelCorespondente.AddCorespondentTehnicPublicRow(294, "7.0 build 294")
        tabelCorespondente.AddCorespondentTehnicPublicRow(295, "7.0 build 295")
        tabelCorespondente.AddCorespondentTehnicPublicRow(296, "7.0 build 296")
        tabelCorespondente.AddCorespondentTehnicPublicRow(297, "7.0 build 297")
        tabelCorespondente.AddCorespondentTehnicPublicRow(298, "7.0 build 298")
        tabelCorespondente.AddCorespondentTehnicPublicRow(299, "7.0 build 299")
        tabelCorespondente.AddCorespondentTehnicPublicRow(300, "7.0 build 300")
        tabelCorespondente.AddCorespondentTehnicPublicRow(301, "7.0 build 301")
        tabelCorespondente.AddCorespondentTehnicPublicRow(302, "7.0 build 302")
        tabelCorespondente.AddCorespondentTehnicPublicRow(303, "7.0 build 303")
        tabelCorespondente.AddCorespondentTehnicPublicRow(304, "7.0 build 304")
        tabelCorespondente.AddCorespondentTehnicPublicRow(305, "7.0 build 305")
        tabelCorespondente.AddCorespondentTehnicPublicRow(306, "7.0 build 306")
        tabelCorespondente.AddCorespondentTehnicPublicRow(307, "7.0 build 307")
        tabelCorespondente.AddCorespondentTehnicPublicRow(308, "7.0 build 308")
        tabelCorespondente.AddCorespondentTehnicPublicRow(309, "7.0 build 309")
        tabelCorespondente.AddCorespondentTehnicPublicRow(310, "7.0 build 310")
        tabelCorespondente.AddCorespondentTehnicPublicRow(311, "7.0 build 311")
        tabelCorespondente.AddCorespondentTehnicPublicRow(312, "7.0 build 312")
        tabelCorespondente.AddCorespondentTehnicPublicRow(313, "7.0 build 313")
        tabelCorespondente.AddCorespondentTehnicPublicRow(314, "7.0 build 314")
        tabelCorespondente.AddCorespondentTehnicPublicRow(315, "7.0 build 315")
        tabelCorespondente.AddCorespondentTehnicPublicRow(316, "7.0 build 316")
        tabelCorespondente.AddCorespondentTehnicPublicRow(317, "7.0 build 317")
        tabelCorespondente.AddCorespondentTehnicPublicRow(318, "7.0 build 318")
        tabelCorespondente.AddCorespondentTehnicPublicRow(319, "7.0 build 319")
        tabelCorespondente.AddCorespondentTehnicPublicRow(320, "7.0 build 320")
        tabelCorespondente.AddCorespondentTehnicPublicRow(321, "7.0 build 321")
        tabelCorespondente.AddCorespondentTehnicPublicRow(322, "7.0 build 322")
        tabelCorespondente.AddCorespondentTehnicPublicRow(323, "7.0 build 323")
        tabelCorespondente.AddCorespondentTehnicPublicRow(324, "7.0 build 324")
        tabelCorespondente.AddCorespondentTehnicPublicRow(325, "7.0 build 325")
        tabelCorespondente.AddCorespondentTehnicPublicRow(326, "7.0 build 326")
        tabelCorespondente.AddCorespondentTehnicPublicRow(327, "7.0 build 327")
        tabelCorespondente.AddCorespondentTehnicPublicRow(328, "7.0 build 328")
        tabelCorespondente.AddCorespondentTehnicPublicRow(329, "7.0 build 329")
        tabelCorespondente.AddCorespondentTehnicPublicRow(330, "7.0 build 330")
        tabelCorespondente.AddCorespondentTehnicPublicRow(331, "7.0 build 331")
        tabelCorespondente.AddCorespondentTehnicPublicRow(332, "7.0 build 332")
        tabelCorespondente.AddCorespondentTehnicPublicRow(333, "7.0 build 333")
        tabelCorespondente.AddCorespondentTehnicPublicRow(334, "7.0 build 334")
        tabelCorespondente.AddCorespondentTehnicPublicRow(335, "7.0 build 335")
        tabelCorespondente.AddCorespondentTehnicPublicRow(336, "7.0 build 336")
        tabelCorespondente.AddCorespondentTehnicPublicRow(337, "7.0 build 337")
        tabelCorespondente.AddCorespondentTehnicPublicRow(338, "7.0 build 338")
        tabelCorespondente.AddCorespondentTehnicPublicRow(339, "7.0 build 339")
        tabelCorespondente.AddCorespondentTehnicPublicRow(340, "7.0 build 340")
        tabelCorespondente.AddCorespondentTehnicPublicRow(341, "7.0 build 341")
        tabelCorespondente.AddCorespondentTehnicPublicRow(342, "7.0 build 342")
        tabelCorespondente.AddCorespondentTehnicPublicRow(343, "7.0 build 343")
        tabelCorespondente.AddCorespondentTehnicPublicRow(344, "7.0 build 344")
        tabelCorespondente.AddCorespondentTehnicPublicRow(345, "7.0 build 345")
        tabelCorespondente.AddCorespondentTehnicPublicRow(346, "7.0 build 346")
        tabelCorespondente.AddCorespondentTehnicPublicRow(347, "7.0 build 347")
        tabelCorespondente.AddCorespondentTehnicPublicRow(348, "7.0 build 348")
        tabelCorespondente.AddCorespondentTehnicPublicRow(349, "7.0 build 349")
        tabelCorespondente.AddCorespondentTehnicPublicRow(350, "7.0 build 350")
        tabelCorespondente.AddCorespondentTehnicPublicRow(351, "7.0 build 351")
        tabelCorespondente.AddCorespondentTehnicPublicRow(352, "7.0 build 352")
        tabelCorespondente.AddCorespondentTehnicPublicRow(353, "7.0 build 353")
        tabelCorespondente.AddCorespondentTehnicPublicRow(354, "7.0 build 354")
        tabelCorespondente.AddCorespondentTehnicPublicRow(355, "7.0 build 355")
        tabelCorespondente.AddCorespondentTehnicPublicRow(356, "7.0 build 356")
        tabelCorespondente.AddCorespondentTehnicPublicRow(357, "7.0 build 357")
        tabelCorespondente.AddCorespondentTehnicPublicRow(358, "7.0 build 358")
        tabelCorespondente.AddCorespondentTehnicPublicRow(359, "7.0 build 359")
        tabelCorespondente.AddCorespondentTehnicPublicRow(360, "7.0 build 360")
        tabelCorespondente.AddCorespondentTehnicPublicRow(361, "7.0 build 361")
        tabelCorespondente.AddCorespondentTehnicPublicRow(362, "7.0 build 362")
        tabelCorespondente.AddCorespondentTehnicPublicRow(363, "7.0 build 363")
        tabelCorespondente.AddCorespondentTehnicPublicRow(364, "7.0 build 364")
        tabelCorespondente.AddCorespondentTehnicPublicRow(365, "7.0 build 365")
        tabelCorespondente.AddCorespondentTehnicPublicRow(366, "7.0 build 366")
        tabelCorespondente.AddCorespondentTehnicPublicRow(367, "7.0 build 367")
        tabelCorespondente.AddCorespondentTehnicPublicRow(368, "7.0 build 368")
        tabelCorespondente.AddCorespondentTehnicPublicRow(369, "7.0 build 369")
        tabelCorespondente.AddCorespondentTehnicPublicRow(370, "7.0 build 370")
        tabelCorespondente.AddCorespondentTehnicPublicRow(371, "7.0 build 371")
        tabelCorespondente.AddCorespondentTehnicPublicRow(372, "7.0 build 372")
        tabelCorespondente.AddCorespondentTehnicPublicRow(373, "7.0 build 373")
        tabelCorespondente.AddCorespondentTehnicPublicRow(374, "7.0 build 374")
        tabelCorespondente.AddCorespondentTehnicPublicRow(375, "7.0 build 375")
        tabelCorespondente.AddCorespondentTehnicPublicRow(376, "7.0 build 376")
        tabelCorespondente.AddCorespondentTehnicPublicRow(377, "7.0 build 377")
        tabelCorespondente.AddCorespondentTehnicPublicRow(378, "7.0 build 378")
        tabelCorespondente.AddCorespondentTehnicPublicRow(379, "7.0 build 379")
        tabelCorespondente.AddCorespondentTehnicPublicRow(380, "7.0 build 380")
        tabelCorespondente.AddCorespondentTehnicPublicRow(381, "7.0 build 381")
        tabelCorespondente.AddCorespondentTehnicPublicRow(382, "7.0 build 382")
        tabelCorespondente.AddCorespondentTehnicPublicRow(383, "7.0 build 383")
        tabelCorespondente.AddCorespondentTehnicPublicRow(384, "7.0 build 384")
        tabelCorespondente.AddCorespondentTehnicPublicRow(385, "7.0 build 385")
        tabelCorespondente.AddCorespondentTehnicPublicRow(386, "7.0 build 386")
        tabelCorespondente.AddCorespondentTehnicPublicRow(387, "7.0 build 387")
        tabelCorespondente.AddCorespondentTehnicPublicRow(388, "7.0 build 388")
        tabelCorespondente.AddCorespondentTehnicPublicRow(389, "7.0 build 389")
        tabelCorespondente.AddCorespondentTehnicPublicRow(390, "7.0 build 390")
        tabelCorespondente.AddCorespondentTehnicPublicRow(391, "7.0 build 391")
        tabelCorespondente.AddCorespondentTehnicPublicRow(392, "7.0 build 392")
        tabelCorespondente.AddCorespondentTehnicPublicRow(393, "7.0 build 393")
        tabelCorespondente.AddCorespondentTehnicPublicRow(394, "7.0 build 394")
        tabelCorespondente.AddCorespondentTehnicPublicRow(395, "7.0 build 395")
        tabelCorespondente.AddCorespondentTehnicPublicRow(396, "7.0 build 396")
        tabelCorespondente.AddCorespondentTehnicPublicRow(397, "7.0 build 397")
        tabelCorespondente.AddCorespondentTehnicPublicRow(398, "7.0 build 398")
        tabelCorespondente.AddCorespondentTehnicPublicRow(399, "7.0 build 399")
        tabelCorespondente.AddCorespondentTehnicPublicRow(400, "7.0 build 400")
        tabelCorespondente.AddCorespondentTehnicPublicRow(401, "7.0 build 401")
        tabelCorespondente.AddCorespondentTehnicPublicRow(402, "7.0 build 402")
        tabelCorespondente.AddCorespondentTehnicPublicRow(403, "7.0 build 403")
        tabelCorespondente.AddCorespondentTehnicPublicRow(404, "7.0 build 404")
        tabelCorespondente.AddCorespondentTehnicPublicRow(405, "7.0 build 405")
        tabelCorespondente.AddCorespondentTehnicPublicRow(406, "7.0 build 406")
        tabelCorespondente.AddCorespondentTehnicPublicRow(407, "7.0 build 407")
        tabelCorespondente.AddCorespondentTehnicPublicRow(408, "7.0 build 408")
        tabelCorespondente.AddCorespondentTehnicPublicRow(409, "7.0 build 409")
        tabelCorespondente.AddCorespondentTehnicPublicRow(410, "7.0 build 410")
        tabelCorespondente.AddCorespondentTehnicPublicRow(411, "7.0 build 411")
        tabelCorespondente.AddCorespondentTehnicPublicRow(412, "7.0 build 412")
        tabelCorespondente.AddCorespondentTehnicPublicRow(413, "7.0 build 413")
        tabelCorespondente.AddCorespondentTehnicPublicRow(414, "7.0 build 414")
        tabelCorespondente.AddCorespondentTehnicPublicRow(415, "7.0 build 415")
        tabelCorespondente.AddCorespondentTehnicPublicRow(416, "7.0 build 416")
        tabelCorespondente.AddCorespondentTehnicPublicRow(417, "7.0 build 417")
        tabelCorespondente.AddCorespondentTehnicPublicRow(418, "7.0 build 418")
        tabelCorespondente.AddCorespondentTehnicPublicRow(419, "7.0 build 419")
        tabelCorespondente.AddCorespondentTehnicPublicRow(420, "7.0 build 420")
        ' The display text is returned as stored and never parsed, so a dot inside it, as here,
        ' has no effect on the Split above.
        tabelCorespondente.AddCorespondentTehnicPublicRow(421, "7.0 build 421.1")
        tabelCorespondente.AddCorespondentTehnicPublicRow(422, "7.0 build 422")
        tabelCorespondente.AddCorespondentTehnicPublicRow(423, "7.0 build 423")
        tabelCorespondente.AddCorespondentTehnicPublicRow(424, "7.0 build 424")
        tabelCorespondente.AddCorespondentTehnicPublicRow(425, "7.0 build 425")
        tabelCorespondente.AddCorespondentTehnicPublicRow(426, "7.0 build 426")
        tabelCorespondente.AddCorespondentTehnicPublicRow(427, "7.0 build 427")
        tabelCorespondente.AddCorespondentTehnicPublicRow(428, "7.0 build 428")
        tabelCorespondente.AddCorespondentTehnicPublicRow(429, "7.0 build 429")
        tabelCorespondente.AddCorespondentTehnicPublicRow(430, "7.0 build 430")
        tabelCorespondente.AddCorespondentTehnicPublicRow(431, "7.0 build 431")
        tabelCorespondente.AddCorespondentTehnicPublicRow(432, "7.0 build 432")
        tabelCorespondente.AddCorespondentTehnicPublicRow(433, "7.0 build 433")
        tabelCorespondente.AddCorespondentTehnicPublicRow(434, "7.0 build 434")
        tabelCorespondente.AddCorespondentTehnicPublicRow(435, "7.0 build 435")
        tabelCorespondente.AddCorespondentTehnicPublicRow(436, "7.0 build 436")
        tabelCorespondente.AddCorespondentTehnicPublicRow(437, "7.0 build 437")
        tabelCorespondente.AddCorespondentTehnicPublicRow(438, "7.0 build 438")
        tabelCorespondente.AddCorespondentTehnicPublicRow(439, "7.0 build 439")
        tabelCorespondente.AddCorespondentTehnicPublicRow(440, "7.0 build 440")
        tabelCorespondente.AddCorespondentTehnicPublicRow(441, "7.0 build 441")
        tabelCorespondente.AddCorespondentTehnicPublicRow(442, "7.0 build 442")
        tabelCorespondente.AddCorespondentTehnicPublicRow(443, "7.0 build 443")
        tabelCorespondente.AddCorespondentTehnicPublicRow(444, "7.0 build 444")
        tabelCorespondente.AddCorespondentTehnicPublicRow(445, "7.0 build 445")
        tabelCorespondente.AddCorespondentTehnicPublicRow(446, "7.0 build 446")
        tabelCorespondente.AddCorespondentTehnicPublicRow(447, "7.0 build 447")
        tabelCorespondente.AddCorespondentTehnicPublicRow(448, "7.0 build 448")
        tabelCorespondente.AddCorespondentTehnicPublicRow(449, "7.0 build 449")
        tabelCorespondente.AddCorespondentTehnicPublicRow(450, "7.0 build 450")
        tabelCorespondente.AddCorespondentTehnicPublicRow(451, "7.0 build 451")
        tabelCorespondente.AddCorespondentTehnicPublicRow(452, "7.0 build 452")
        tabelCorespondente.AddCorespondentTehnicPublicRow(453, "7.0 build 453")
        tabelCorespondente.AddCorespondentTehnicPublicRow(454, "7.0 build 454")
        tabelCorespondente.AddCorespondentTehnicPublicRow(455, "7.0 build 455")
        tabelCorespondente.AddCorespondentTehnicPublicRow(456, "7.0 build 456")
        tabelCorespondente.AddCorespondentTehnicPublicRow(457, "7.0 build 457")
        tabelCorespondente.AddCorespondentTehnicPublicRow(458, "7.0 build 458")
        tabelCorespondente.AddCorespondentTehnicPublicRow(459, "7.0 build 459")
        tabelCorespondente.AddCorespondentTehnicPublicRow(460, "7.0 build 460")
        tabelCorespondente.AddCorespondentTehnicPublicRow(461, "7.0 build 461")
        tabelCorespondente.AddCorespondentTehnicPublicRow(462, "7.0 build 462")
        tabelCorespondente.AddCorespondentTehnicPublicRow(463, "7.0 build 463")
        tabelCorespondente.AddCorespondentTehnicPublicRow(464, "7.0 build 464.1")
        ' Tags such as " P1" are part of the stored text. With afiseazaInternalBuild True, key 465
        ' gives "7.0 build 465 P1", followed directly by the suffix, which produces "7.0 build 465
        ' P1.000000".
        tabelCorespondente.AddCorespondentTehnicPublicRow(465, "7.0 build 465 P1")
        tabelCorespondente.AddCorespondentTehnicPublicRow(466, "7.0 build 466 P1")
        tabelCorespondente.AddCorespondentTehnicPublicRow(467, "7.0 build 467")
        tabelCorespondente.AddCorespondentTehnicPublicRow(468, "7.0 build 468")
        tabelCorespondente.AddCorespondentTehnicPublicRow(469, "7.0 build 469")
        tabelCorespondente.AddCorespondentTehnicPublicRow(470, "7.0 build 470")
        tabelCorespondente.AddCorespondentTehnicPublicRow(471, "7.0 build 471")
        tabelCorespondente.AddCorespondentTehnicPublicRow(472, "7.0 build 472")
        ' Patch tags differ from row to row, P3 here and P1 on the next row, and none is computed.
        ' Changing how a single build is shown means editing only its own row.
        tabelCorespondente.AddCorespondentTehnicPublicRow(473, "7.0 build 473 P3")
        tabelCorespondente.AddCorespondentTehnicPublicRow(474, "7.0 build 474 P1")
        tabelCorespondente.AddCorespondentTehnicPublicRow(475, "7.0 build 475")
        tabelCorespondente.AddCorespondentTehnicPublicRow(476, "7.0 build 476")
        tabelCorespondente.AddCorespondentTehnicPublicRow(477, "7.0 build 477")
        tabelCorespondente.AddCorespondentTehnicPublicRow(478, "7.0 build 478")
        tabelCorespondente.AddCorespondentTehnicPublicRow(479, "7.0 build 479")
        tabelCorespondente.AddCorespondentTehnicPublicRow(480, "7.0 build 480")
        tabelCorespondente.AddCorespondentTehnicPublicRow(481, "7.0 build 481")
        tabelCorespondente.AddCorespondentTehnicPublicRow(482, "7.0 build 482 P2")
        tabelCorespondente.AddCorespondentTehnicPublicRow(483, "7.0 build 483 P1")
        tabelCorespondente.AddCorespondentTehnicPublicRow(484, "7.0 build 484")
        tabelCorespondente.AddCorespondentTehnicPublicRow(485, "7.0 build 485")
        tabelCorespondente.AddCorespondentTehnicPublicRow(486, "7.0 build 486")
        tabelCorespondente.AddCorespondentTehnicPublicRow(487, "7.0 build 487")
        tabelCorespondente.AddCorespondentTehnicPublicRow(488, "7.0 build 488 P2")
        tabelCorespondente.AddCorespondentTehnicPublicRow(489, "7.0 build 489")
        tabelCorespondente.AddCorespondentTehnicPublicRow(490, "7.0 build 490 P2")
        tabelCorespondente.AddCorespondentTehnicPublicRow(491, "7.0 build 491")
        tabelCorespondente.AddCorespondentTehnicPublicRow(492, "7.0 build 492")
        ' This row uses [internal] instead of a literal. When [internal] is raised, for example to
        ' 494, a literal row for 493 must be added first or 493 loses its name; a literal row
        ' equal to the new [internal] would be a duplicate key.
        tabelCorespondente.AddCorespondentTehnicPublicRow([internal], "7.0 build 493")
        ' FindByVersiuneTehnica returns Nothing for a key that has no row rather than throwing,
        ' and the test below relies on this.
        Dim varCorespondent As dsConstante.CorespondentTehnicPublicRow
        ' CInt throws InvalidCastException for an empty or non-numeric major part, such as "" or
        ' "abc", and OverflowException for a number beyond Integer range.
        varCorespondent = tabelCorespondente.FindByVersiuneTehnica(CInt(varTehnicaPrincipala))
        ' The key is matched numerically, while the bracket keeps the text as typed. "0493"
        ' converts to 493 and finds that row, giving "7.0 build 493", but "007" converts to 7, has
        ' no row, and shows as "[ 007 ]".
        Dim varComerciala As String
        ' Nothing is the only route to the bracketed form. Key 0 has a row, so "0.3" gives "4.0
        ' Beta.3". A negative major part such as "-5" passes CInt and, having no row, gives "[ -5
        ' ]".
        If varCorespondent Is Nothing Then
            ' An unknown number is still shown, in brackets: "999" gives "[ 999 ]".
            varComerciala = "[ " + varTehnicaPrincipala + " ]"
        Else
            ' The stored text is taken as it is. The table is a local that goes out of scope when
            ' the method returns, so no row is shared between calls.
            varComerciala = varCorespondent.VersiuneComerciala
        End If
        ' Worked example: ("493", True) gives "7.0 build 493.000000"; ("421.5", False) gives "7.0
        ' build 421.1.5", since the stored name and the ".5" part are simply joined.
        Return varComerciala & internalBuild & DirectCast(IIf(afiseazaInternalBuild, _InternalBuild, ""), String)
    End Function
    ''' <summary>
    ''' True makes VariantaString pass False for afiseazaInternalBuild, so the _InternalBuild suffix
    ''' is shown only while this is False. Nothing in this file assigns it.
    ''' </summary>
    Private Shared _versiunePublica As Boolean = True
    ''' <summary>
    ''' Appended verbatim, leading dot included, after any ".rest" part of the technical version.
    ''' </summary>
    Private Shared _InternalBuild As String = ".000000"
    ''' <summary>
    ''' Lets callers ask whether VariantaString omits the ".000000" suffix: True means it is
    ''' omitted. The value comes from a private field that starts True.
    ''' </summary>
    Public Shared ReadOnly Property VersiunePublica() As Boolean
        Get
            'pe masina mea dau true
            Return _versiunePublica
        End Get
    End Property

    ''' <summary>
    ''' A public Shared field with no property or event around it. Any code can change it, the
    ''' change is seen across the process at once, and nothing here saves it, so each run starts
    ''' False.
    ''' </summary>
    Public Shared activeazaCelelalteAplicatii As Boolean = False

    ''' <summary>
    ''' Follows the same rules as the field above: it starts False in every process, and any
    ''' assignment lasts only until the process ends.
    ''' </summary>
    Public Shared ActiveazaToateMeniurile As Boolean = False

    ''' <summary>
    ''' Returns True when every library constant matches its expected version, or when the user
    ''' accepts the mismatches in the dialog; False only when mismatches exist and the user does not
    ''' confirm.
    ''' </summary>
    Public Shared Function verificareVersiuniDLLDB() As Boolean
        ' Starts empty. Any text left after the checks below means at least one constant differed
        ' from its literal.
        Dim erori As String = ""
        ' Each line appends a newline, then the library name, the expected version and the
        ' constant's value, so the dialog lists one library per line. The differing leading spaces
        ' only change the layout of that list.
        If _versiune_dalreNor <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "      dalreNor.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_dalreNor
        ' For example, if _versiune_ClipboardValues held "484", erori would gain a new line
        ' reading "      ClipboardValues.dll: Versiune Actuala: 485 Versiune Instalata: 484". The
        ' literal is labelled as the actual version and the constant as the installed one.
        If _versiune_ClipboardValues <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "      ClipboardValues.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_ClipboardValues
        If _versiune_CommonControls <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "      CommonControls.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_CommonControls
        If _versiune_CommonControlsSharp <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "      CommonControlsSharp.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_CommonControlsSharp
        If _versiune_ComparativInvestitii <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "      ComparativInvestitii.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_ComparativInvestitii
        If _versiune_ConstructPM <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "           ConstructPM.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_ConstructPM
        If _versiune_Controale <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "           Controale.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_Controale
        ' This label is the only one with no leading spaces, so it starts at the left edge of the
        ' list in the dialog.
        If _versiune_DataSourceComponents <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "DataSourceComponents.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_DataSourceComponents
        If _versiune_DevizGeneral <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "        DevizGeneral.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_DevizGeneral
        If _versiune_Diagnoza <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "        Diagnoza.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_Diagnoza
        If _versiune_ErrorReporting <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "      ErrorReporting.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_ErrorReporting
        If _versiune_ExprParser <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "          ExprParser.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_ExprParser
        If _versiune_FormatareControale <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "          FormatareControale.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_FormatareControale
        If _versiune_PMClase <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "          PMClase.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_PMClase
        If _versiune_PMDatasets <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "          PMDatasets.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_PMDatasets
        If _versiune_PMImport <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "          PMImport.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_PMImport
        If _versiune_ReportTools <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "         ReportTools.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_ReportTools
        If _versiune_UpdateVariantaPM <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "         UpdateVariantaPM.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_UpdateVariantaPM
        ' The checks are independent, so every mismatch appears, in the order of these lines. Each
        ' entry begins with a newline, including the first, so erori starts with a line break
        ' before the first library.
        If _versiune_Utilitare <> "485" Then erori &= ErrorReporting.clsErrorReporting.newLine & "           Utilitare.dll: Versiune Actuala: " & "485" & " Versiune Instalata: " & _versiune_Utilitare


        ' The dialog appears only when at least one line was collected; with no mismatch the
        ' method returns True without showing anything.
        If erori.Length > 0 Then
            ' Only erori varies between runs. This explanatory text is fixed and reaches the
            ' dialog as an argument separate from the list of libraries.
            Dim msg As String = "Aplicatia pe care  rulati are versiuni diferite pe fisierele necesare aplicatiei." & ErrorReporting.clsErrorReporting.newLine &
            "Motivul acestei erori poate fi o instalare incompletea a unei versiuni mai noi peste o versiune mai veche." & ErrorReporting.clsErrorReporting.newLine &
            "Pentru a rezolva aceasta eroare incercati dezinstalarea aplicatiei curent instalate, stergerea fisierelor din folder-ului GarneTo si apio instalarea aplicatiei." & ErrorReporting.clsErrorReporting.newLine &
            "Aplicatia poate continua cu aceste fisiere cu versiuni diferite dar poate genera functionalitati neconforme." & ErrorReporting.clsErrorReporting.newLine &
            "Doriti sa continuati aplicatia cu aceste fisiere cu versiuni diferite?"
            ' msgErr receives the mismatch list, the message and the string "DaNu", in that order.
            ' The result of its ShowDialog alone decides what this method returns.
            Dim frm As New msgErr(erori, msg, "DaNu")
            ' InaltimeLabel is set to 120 on the form before ShowDialog runs; what the form does
            ' with that value is decided inside msgErr.
            frm.InaltimeLabel = 120
            ' Only OK counts as consent. Any other result, including closing the window, returns
            ' False.
            Select Case frm.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    Return True
                Case Else
                    Return False
            End Select

        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' -1 means not yet looked up. Any negative value makes the getter try again, so a code is
    ''' cached only once a lookup yields 0 or more.
    ''' </summary>
    Private Shared _codUtilizatorConectat As Integer = -1
    ''' <summary>
    ''' The first successful lookup fixes the value. Until then, each read may reach the registry
    ''' and, when a name is stored, the database, so early reads can be slow and can throw.
    ''' </summary>
    Public Shared ReadOnly Property codUtilizatorConectat() As Integer
        Get
            ' Once cached, the value is kept for the life of the process, and a later change of
            ' the registry user is not seen. The test and the assignment run without a lock, so
            ' two first reads on different threads can both query.
            If _codUtilizatorConectat < 0 Then
                ' Declared without a value and assigned only in the branch that queries the
                ' database; no other path reads it.
                Dim cmdTxt As String
                ' Option Compare Text makes the comparison with noValueString below
                ' case-insensitive.
                Dim varUserLocal As String = clsFormatareCheckBox.regKey_DevizD_Value("", "UserLocal").ToString
                ' When no local user is stored, nothing is queried, the field stays -1, and the
                ' registry is read again on the next access.
                If varUserLocal = clsFormatareCheckBox.noValueString Then
                Else
                    ' If the database call below throws, the assignment is skipped and the field
                    ' stays at -1, so the next read tries again. For example, a stored " user1 "
                    ' passes this test with its spaces, but the query searches for 'user1'.
                    If varUserLocal = clsFormatareCheckBox.noValueString Then

                    Else
                        ' The registry value is read a second time and trimmed here, while the
                        ' test above used the untrimmed first read. Single quotes are doubled so
                        ' the name stays inside the SQL string literal: a'b becomes 'a''b'.
                        cmdTxt = "SELECT codUtilizator FROM Utilizator WHERE nume='" & clsFormatareCheckBox.regKey_DevizD_Value("", "UserLocal").ToString.Trim.Replace("'", "''") & "'"
                        ' CInt turns a Nothing result into 0, which is then cached as a valid
                        ' code. A DBNull or non-numeric result throws InvalidCastException before
                        ' the assignment, so the field stays at -1.
                        _codUtilizatorConectat = CInt(GarneTo.Utilitare.utilDB.executeScalar(cmdTxt, New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)))
                    End If
                End If
            End If
            ' Returns -1 while no local user is stored in the registry.
            Return _codUtilizatorConectat
        End Get
    End Property
End Class
