' Copies the decont rows of a source structure, and the rows of the tables that depend on them,
' into a cloned structure by building and running INSERT ... SELECT statements.
' ClonareDeconturiInBloc reads the source-to-destination code pairs from the equivalence table. It
' then walks the table list from getTabeleClonareDecont and runs one statement per table on the
' shared SqlCommand. Column lists come from getColoaneInsertStringTabel, which caches them in the
' shared _dtTabele table. Placeholder tokens in those lists mark the columns that get remapped
' code expressions. The rest is enums and small settings classes, in which many enum members are
' aliases that share another member's value.
Imports System.Data.SqlClient

Partial Public Class utilListePreturi_2012
    Partial Public Class ClonareStructuraInBloc
        ''' <summary>
        ''' Token that getColoaneInsertStringTabel writes for the column passed as Col_5. The insert
        ''' builder replaces it twice, with a plain column name in the INSERT list and with an
        ''' expression in the SELECT list, so the token text must not occur inside any real column
        ''' name.
        ''' </summary>
        Public Const StrRepCol_5 As String = "<>Col_5<>"
        Public Const StrRepCol_6 As String = "<>Col_6<>"
        Public Const StrRepCol_7 As String = "<>Col_7<>"
        ''' <summary>
        ''' Returns a CASE expression that maps old decont codes to new ones, or "" when the
        ''' equivalence table has no decont rows, and fills coduriDecont with the comma-separated
        ''' source codes. For example, pairs 10-&gt;110 and 11-&gt;111 give "CASE codDecont WHEN 10
        ''' THEN 110 WHEN 11 THEN 111 ELSE NULL END" and "10, 11". functiaVeche picks the CASE-based
        ''' SQL; otherwise the SQL joins EditariStructuriEchivalenteCoduri. Every INSERT runs on
        ''' cmm.
        ''' </summary>
        Private Shared Function ClonareDeconturiInBloc(ByRef cmm As SqlCommand, ByVal CaseWhen_codStructura As String, ByVal CaseWhen_codDeviz As String, ByRef coduriDecont As String, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByVal tipDuplicare As Structura.enum_TipDuplicare, ByVal codStructura As Long, ByVal codStructuraClona As Long, ByVal functiaVeche As Boolean) As String
            Dim CaseWhen_codDecont As String = "       CASE codDecont"
            'coduri decont initiale
            coduriDecont = ""
            Dim qInsert As String, columns_Insert As String
            Dim dr As Object
            ' The enum is concatenated as its number, so the filter reads "Tip = 3". Only
            ' equivalence rows for deconts are used here.
            For Each dre As dsLista_2012.EchivalenteCoduriRow In dtEchivalente.Select(dtEchivalente.TipColumn.ColumnName & " = " & tipCodDuplicat.Decont)
                CaseWhen_codDecont &= _
           vbNewLine & "           WHEN " & dre.codSursa & " THEN " & dre.codDestinatie
                ' Every code gets a leading ", ", which is why the first two characters are cut
                ' off after the loop.
                coduriDecont &= ", " & dre.codSursa
            Next
            ' Any code not in the map becomes NULL, for example a predecessor or successor decont
            ' outside the cloned set.
            CaseWhen_codDecont &= vbNewLine & "           ELSE NULL" & vbNewLine & "       END"
            ' With no decont pairs, no INSERT runs and coduriDecont stays empty, so an empty IN ()
            ' list is never sent.
            If coduriDecont.Length > 0 Then
                coduriDecont = coduriDecont.Substring(2) 'eliminare virgula de la inceput

                'clonare tabele aferente decontului
                For Each numeTabel As String In getTabeleClonareDecont(False)
                    If functiaVeche Then
                        ' Seven columns get placeholders. A table that lacks one of them simply
                        ' has no token for it, and the matching Replace below does nothing.
                        columns_Insert = getColoaneInsertStringTabel(numeTabel, "codStructura", "codDecont", "codDeviz", "codDecontPredecesor", "codDevizPredecesor", "codDecontSuccesor", "codDevizSuccesor", "")
                        ' The INSERT list puts the real names back. The SELECT list puts in the
                        ' mapped expressions. The predecessor and successor CASEs are made by
                        ' renaming the column inside the decont CASE text, e.g. "CASE codDecont
                        ' WHEN 10 THEN 110" becomes "CASE codDecontPredecesor WHEN 10 THEN 110".
                        ' An empty CaseWhen_codDeviz keeps the deviz columns as they are.
                        ' PrecedentaGrupResursaDecont is filtered by codDecontPredecesor, and
                        ' every other table by codDecont.
                        qInsert = "   INSERT INTO " & numeTabel & _
                                                " (" & _
                                                columns_Insert.Replace(StrRepCol_1, "codStructura").Replace(StrRepCol_2, "codDecont").Replace(StrRepCol_3, "codDeviz").Replace(StrRepCol_4, "codDecontPredecesor").Replace(StrRepCol_5, "codDevizPredecesor").Replace(StrRepCol_6, "codDecontSuccesor").Replace(StrRepCol_7, "codDevizSuccesor") & ") " & _
                                                vbNewLine & "   SELECT " & _
                                                columns_Insert.Replace(StrRepCol_1, vbNewLine & CaseWhen_codStructura & " AS codStructura").Replace(StrRepCol_2, vbNewLine & CaseWhen_codDecont & " AS codDecont").Replace(StrRepCol_3, vbNewLine & IIf(CaseWhen_codDeviz = "", "codDeviz", CaseWhen_codDeviz).ToString & " AS codDeviz").Replace(StrRepCol_4, vbNewLine & CaseWhen_codDecont.Replace("codDecont", "codDecontPredecesor") & " AS codDecontPredecesor").Replace(StrRepCol_5, vbNewLine & IIf(CaseWhen_codDeviz = "", "codDevizPredecesor", CaseWhen_codDeviz.Replace("codDeviz", "codDevizPredecesor")).ToString & " AS codDevizPredecesor").Replace(StrRepCol_6, vbNewLine & CaseWhen_codDecont.Replace("codDecont", "codDecontSuccesor") & " AS codDecontSuccesor").Replace(StrRepCol_7, vbNewLine & IIf(CaseWhen_codDeviz = "", "codDevizSuccesor", CaseWhen_codDeviz.Replace("codDeviz", "codDevizSuccesor")).ToString & " AS codDevizSuccesor") & _
                                                vbNewLine & "   FROM " & numeTabel & vbNewLine & "   WHERE codDecont" & IIf(numeTabel = "PrecedentaGrupResursaDecont", "Predecesor", "").ToString & " IN(" & coduriDecont & ")"
                    Else
                        ' No placeholders here. The Replace calls below search for lowercase names
                        ' and String.Replace is case-sensitive, so they only hit columns that the
                        ' schema metadata reports in lowercase.
                        columns_Insert = getColoaneInsertStringTabel(numeTabel, "", "", "", "", "", "", "", "")
                        qInsert = "   INSERT INTO " & numeTabel & " (" & columns_Insert & ") " & vbNewLine
                        Select Case numeTabel
                            ' Two aliases of the equivalence table map both codDecont and
                            ' codStructura to their destination codes. Both are limited to the
                            ' EditariStructuri row for this source, clone and duplication type.
                            Case "Decont"
                                qInsert = qInsert & _
                                        "SELECT " & columns_Insert.Replace("coddecont", "ESECDecont.codDestinatie AS codDecont").Replace("codstructura", "ESECStructura.codDestinatie AS codStructura") & _
                                        vbNewLine & "FROM         EditariStructuri INNER JOIN" & _
                                        vbNewLine & "                      EditariStructuriEchivalenteCoduri AS ESECDecont ON EditariStructuri.codStructura = ESECDecont.codStructura AND " & _
                                        vbNewLine & "                      EditariStructuri.codStructuraEditare = ESECDecont.codStructuraEditare INNER JOIN" & _
                                        vbNewLine & "                      Decont ON ESECDecont.codSursa = Decont.codDecont INNER JOIN" & _
                                        vbNewLine & "                      EditariStructuriEchivalenteCoduri AS ESECStructura ON EditariStructuri.codStructura = ESECStructura.codStructura AND " & _
                                        vbNewLine & "                      EditariStructuri.codStructuraEditare = ESECStructura.codStructuraEditare AND Decont.codStructura = ESECStructura.codSursa" & _
                                        vbNewLine & "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraClona & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND " & _
                                        vbNewLine & "                      (Decont.codDecont IN (" & coduriDecont & ")) AND (ESECDecont.Tip = " & tipCodDuplicat.Decont & ") AND (ESECStructura.Tip = " & tipCodDuplicat.Structura & ")"
                            ' A precedence link is copied only when both its predecessor and its
                            ' successor are in the cloned set. Each end is mapped through its own
                            ' alias.
                            Case "PrecedentaGrupResursaDecont"
                                qInsert = qInsert & _
                                        "SELECT " & columns_Insert.Replace("coddecontpredecesor", "ESECDecontPredecesor.codDestinatie AS coddecontpredecesor").Replace("coddecontsuccesor", "ESECDecontSuccesor.codDestinatie AS coddecontsuccesor") & _
                                        vbNewLine & "FROM         EditariStructuri INNER JOIN" & _
                                        vbNewLine & "                      EditariStructuriEchivalenteCoduri AS ESECDecontPredecesor ON EditariStructuri.codStructura = ESECDecontPredecesor.codStructura AND " & _
                                        vbNewLine & "                      EditariStructuri.codStructuraEditare = ESECDecontPredecesor.codStructuraEditare INNER JOIN" & _
                                        vbNewLine & "                      EditariStructuriEchivalenteCoduri AS ESECDecontSuccesor ON EditariStructuri.codStructura = ESECDecontSuccesor.codStructura AND " & _
                                        vbNewLine & "                      EditariStructuri.codStructuraEditare = ESECDecontSuccesor.codStructuraEditare INNER JOIN" & _
                                        vbNewLine & "                      PrecedentaGrupResursaDecont ON ESECDecontPredecesor.codSursa = PrecedentaGrupResursaDecont.codDecontPredecesor AND " & _
                                        vbNewLine & "                      ESECDecontSuccesor.codSursa = PrecedentaGrupResursaDecont.codDecontSuccesor" & _
                                        vbNewLine & "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraClona & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND " & _
                                        vbNewLine & "                      (ESECDecontPredecesor.Tip = " & tipCodDuplicat.Decont & ") AND (ESECDecontSuccesor.Tip = " & tipCodDuplicat.Decont & ")" & _
                                        " AND (PrecedentaGrupResursaDecont.codDecontPredecesor IN (" & coduriDecont & ")) " & _
                                        vbNewLine & "                      AND (PrecedentaGrupResursaDecont.codDecontSuccesor IN (" & coduriDecont & "))"
                            Case Else
                                ' Wrapping the list in ", " lets each Replace match whole names
                                ' only. ", coddecont, " cannot match inside ",
                                ' coddecontpredecesor, ".
                                columns_Insert = (", ") & columns_Insert & (", ")
                                ' Example: "codx, coddecont, tip" becomes ", codx, coddecont, tip,
                                ' ", then ", codx, ESECDecont.codDestinatie AS codDecont,
                                ' TabelInteres.Tip AS Tip, ", and is trimmed back after the next
                                ' two lines.
                                columns_Insert = columns_Insert.Replace(", coddecont, ", ", ESECDecont.codDestinatie AS codDecont, ").Replace(", codsursa, ", ", TabelInteres.codSursa AS codSursa, ").Replace(", tip, ", ", TabelInteres.Tip AS Tip, ")
                                columns_Insert = columns_Insert.Substring(2) 'eliminare virgula de la inceput
                                columns_Insert = columns_Insert.Substring(0, columns_Insert.Length - 2) 'eliminare virgula de la sfarsit
                                qInsert = qInsert & _
                                        "SELECT " & columns_Insert & _
                                        vbNewLine & "FROM         EditariStructuri INNER JOIN" & _
                                        vbNewLine & "                      EditariStructuriEchivalenteCoduri AS ESECDecont ON EditariStructuri.codStructura = ESECDecont.codStructura AND " & _
                                        vbNewLine & "                      EditariStructuri.codStructuraEditare = ESECDecont.codStructuraEditare INNER JOIN" & _
                                        vbNewLine & "                      " & numeTabel & " AS TabelInteres ON ESECDecont.codSursa = TabelInteres.codDecont" & _
                                        vbNewLine & "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraClona & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND (ESECDecont.Tip = " & tipCodDuplicat.Decont & ") " & _
                                        vbNewLine & "                      AND (TabelInteres.codDecont IN (" & coduriDecont & "))"
                        End Select
                    End If
                    ' Each statement runs on the caller's command, so it shares whatever
                    ' connection and transaction cmm carries.
                    dr = utilDB.executeNonQuery(qInsert, cmm)
                Next
                ' The CASE text goes back to the caller so it can be reused for code remapping
                ' elsewhere.
                Return CaseWhen_codDecont
            End If
            Return ""
        End Function
        'creaza lista cu denumirile tabelelor folosite la clonare deviz
        Public Shared Function getTabeleClonareDeviz(ByVal reverse As Boolean) As List(Of String)
            ' A new list is built on every call, so a caller may change or reverse it without
            ' affecting other callers.
            Dim lista As New List(Of String)
            lista.Add("Deviz")
            lista.Add("GrupResursa")
            lista.Add("Resursa")
            lista.Add("GrupResursaParinti")
            lista.Add("Link_Deviz_GrupResursa")
            lista.Add("Link_GrupResursa_Resursa")
            lista.Add("Recapitulatie")
            lista.Add("Indici")
            lista.Add("ParametriiNC_GrupResursa")
            lista.Add("Valori_ParametriNC")
            lista.Add("SirCalculCantitate")
            lista.Add("PrecedentaGrupResursa")
            ' With reverse set, PrecedentaGrupResursa comes first and Deviz last.
            If reverse Then lista.Reverse()
            Return lista
        End Function
        'creaza lista cu denumirile tabelelor folosite la clonare decont
        Public Shared Function getTabeleClonareDecont(ByVal reverse As Boolean) As List(Of String)
            ' Same pattern as the deviz list. ClonareDeconturiInBloc depends on this order when it
            ' inserts rows.
            Dim lista As New List(Of String)
            lista.Add("Decont")
            lista.Add("Link_Decont_Deviz")
            lista.Add("GrupResursaDecont")
            lista.Add("ResursaDecont")
            lista.Add("GrupResursaParintiDecont")
            lista.Add("Link_Decont_GrupResursaDecont")
            lista.Add("Link_GrupResursaDecont_ResursaDecont")
            lista.Add("RecapitulatieDecont")
            lista.Add("IndiciDecont")
            lista.Add("ParametriiNC_GrupResursaDecont")
            lista.Add("Valori_ParametriNC_Decont")
            lista.Add("PrecedentaGrupResursaDecont")
            ' With reverse set, PrecedentaGrupResursaDecont comes first and Decont last.
            If reverse Then lista.Reverse()
            Return lista
        End Function
        'convertire coloane select in coloane insert
        Public Shared Function getColoaneInsertStringTabel(ByVal numeTabel As String, ByVal Col_1 As String, ByVal Col_2 As String, ByVal Col_3 As String, ByVal Col_4 As String, ByVal Col_5 As String, ByVal Col_6 As String, ByVal Col_7 As String, ByVal Col_8 As String) As String
            Dim Col_9 As String = ""

            Dim columns_Insert As String
            ' The cache key is the table name plus all nine column arguments. A different set of
            ' placeholders for the same table builds a separate entry.
            If utilListePreturi_2012._dtTabele.FindBytable_nameCol_1Col_2Col_3Col_4Col_5Col_6Col_7Col_8Col_9(numeTabel, Col_1, Col_2, Col_3, Col_4, Col_5, Col_6, Col_7, Col_8, Col_9) Is Nothing Then
                columns_Insert = ""
                ' The metadata filter uses the lowercase table name. Column names not matched by
                ' any Case are added exactly as the metadata spells them.
                For Each dr As dsUtileAplicatie.information_schema___columnsRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name = '" & numeTabel.ToLower & "'")
                    Select Case dr.COLUMN_NAME.Trim.ToLower
                        Case Col_1.Trim.ToLower : columns_Insert &= ", " & StrRepCol_1
                        Case Col_2.Trim.ToLower : columns_Insert &= ", " & StrRepCol_2
                        Case Col_3.Trim.ToLower : columns_Insert &= ", " & StrRepCol_3
                        Case Col_4.Trim.ToLower : columns_Insert &= ", " & StrRepCol_4
                        Case Col_5.Trim.ToLower : columns_Insert &= ", " & StrRepCol_5
                        Case Col_6.Trim.ToLower : columns_Insert &= ", " & StrRepCol_6
                        Case Col_7.Trim.ToLower : columns_Insert &= ", " & StrRepCol_7
                        Case Col_8.Trim.ToLower : columns_Insert &= ", <>Col_8<>"
                        Case Col_9.Trim.ToLower : columns_Insert &= ", <>Col_9<>"
                        Case Else : columns_Insert &= ", " & dr.COLUMN_NAME
                    End Select
                Next
                ' If the metadata returns no columns, columns_Insert is empty and Substring(2)
                ' throws ArgumentOutOfRangeException.
                columns_Insert = columns_Insert.Substring(2)
                ' Later calls with the same key skip the metadata query and read InsertString from
                ' this row.
                utilListePreturi_2012._dtTabele.AddTabeleRow(numeTabel, Col_1, Col_2, Col_3, Col_4, Col_5, Col_6, Col_7, Col_8, Col_9, columns_Insert)
            End If
            Return utilListePreturi_2012._dtTabele.FindBytable_nameCol_1Col_2Col_3Col_4Col_5Col_6Col_7Col_8Col_9(numeTabel, Col_1, Col_2, Col_3, Col_4, Col_5, Col_6, Col_7, Col_8, Col_9).InsertString
        End Function
    End Class
    ''' <summary>
    ''' Declared without explicit values, so group_by is 0 and pondere is 4.
    ''' </summary>
    Private Enum tipAgregare
        group_by
        sum
        max
        expresie
        pondere
    End Enum
    ''' <summary>
    ''' Holds a cell kind and, for numeric cells, the kind of number, as parsed from format strings.
    ''' </summary>
    Private Class tipFormatare
        Public tipCelula As tipValoare
        Enum tipValoare
            _string
            _boolean
            _numeric
            _date
        End Enum
        Public tipNumar As tipNumeric
        Enum tipNumeric
            Cantitate
            PretUnitar
            PretTotal
            CursEuro
        End Enum
        ''' <summary>
        ''' Parses "kind.subkind" strings without regard to case. For example, "Numeric.PretUnitar"
        ''' gives _numeric with PretUnitar. An unknown kind leaves both fields at their defaults
        ''' (_string, Cantitate). "numeric" with no dot fails on Split(...)(1) with
        ''' IndexOutOfRangeException. An unknown numeric subkind shows a message box and keeps
        ''' Cantitate.
        ''' </summary>
        Public Shared Function getTipFormatare(ByVal formatStr As String) As tipFormatare
            Dim tipFormatare As New tipFormatare
            Select Case formatStr.Split(".")(0).ToLower
                Case "string".ToLower : tipFormatare.tipCelula = tipFormatare.tipValoare._string
                Case "numeric".ToLower
                    tipFormatare.tipCelula = tipFormatare.tipValoare._numeric
                    Select Case formatStr.Split(".")(1).ToLower
                        Case "cantitate".ToLower : tipFormatare.tipNumar = tipFormatare.tipNumeric.Cantitate
                        Case "pretunitar".ToLower : tipFormatare.tipNumar = tipFormatare.tipNumeric.PretUnitar
                        Case "prettotal".ToLower : tipFormatare.tipNumar = tipFormatare.tipNumeric.PretTotal
                        Case "curseuro".ToLower : tipFormatare.tipNumar = tipFormatare.tipNumeric.CursEuro
                        Case Else : MessageBox.Show("numar coloane necunoscut: " & formatStr.Split(".")(1).ToLower)
                    End Select
                Case "date".ToLower : tipFormatare.tipCelula = tipFormatare.tipValoare._date
                Case "boolean".ToLower : tipFormatare.tipCelula = tipFormatare.tipValoare._boolean
            End Select
            Return tipFormatare
        End Function
    End Class
    ''' <summary>
    ''' Holds the settings for an automatic price run: which grid lines, which price, which source,
    ''' and an optional date limit.
    ''' </summary>
    Public Class parametriSetarePretAutomat
        Sub New()
        End Sub
        'date initiale
        Enum tipLiniiGrid
            Selectie
            Tot
            LiniileSelectate = Selectie
            liniiselectate = Selectie
            materiale = Selectie
            Nesetat = Selectie
            tipLinieReper = Selectie
            Toate = Tot
        End Enum
        Public _tipLiniiGrid As tipLiniiGrid = tipLiniiGrid.Selectie
        ''' <summary>
        ''' Minim through Actual are 0 to 3. Every alias resolves to one of those four values.
        ''' </summary>
        Enum tipPret
            Minim
            Mediu
            Maxim
            Actual

            Imediat = Actual
            pretActual = Actual
            pretMax = Maxim
            pretMaxim = Maxim
            PretMaxOra = Maxim
            pretMediu = Mediu
            pretMin = Minim
            pretMinim = Minim
            PretMinOra = Minim
            Specific = Actual
            ultimulPret = Actual
        End Enum
        Public _tipPret As tipPret = tipPret.Actual
        ''' <summary>
        ''' All aliases resolve to one of the five base values 0 to 4, so code that branches on this
        ''' enum sees only those five.
        ''' </summary>
        Enum tipSursaPret
            OferteFavorite
            Referinta
            BazaPret
            DenumireAlternativa
            ResursaSursa
            Alias_ = DenumireAlternativa
            Deviz = DenumireAlternativa
            DinListePrincipale = ResursaSursa
            DupaGreutateCamioanele = ResursaSursa
            DupaNrContracte = ResursaSursa
            Favorit = OferteFavorite
            oferteMaterialFurnizori = OferteFavorite
            PretImpachetat = Referinta
            PretPrincipal = DenumireAlternativa
            Reper = Referinta
            reprezentativ = OferteFavorite
            Resursa = DenumireAlternativa
            specific = DenumireAlternativa
        End Enum
        Public _tipSursaPret As tipSursaPret = tipSursaPret.Referinta
        ''' <summary>
        ''' Only two distinct values exist: Nelimitat (0) and LimitareData (1).
        ''' </summary>
        Enum tipLimitare
            Nelimitat
            LimitareData
            Limitata = LimitareData
            maxim = Nelimitat
            Nelimitata = Nelimitat
            nemaxim = LimitareData
            Periodat = LimitareData
            selectata = LimitareData
            Tot = Nelimitat
            totala = Nelimitat
        End Enum
        Public _tipLimitare As tipLimitare = tipLimitare.Nelimitat
        ''' <summary>
        ''' Defaults of MinValue and MaxValue make an unset range cover every date.
        ''' </summary>
        Public _dataMin As Date = Date.MinValue
        Public _dataMax As Date = Date.MaxValue
        Public _Moneda As String = "lei"
        'initializare instanta
        Public Sub setTipSetarePret(ByVal liniiGrid As tipLiniiGrid, ByVal pret As tipPret, ByVal sursa As tipSursaPret)
            _tipLiniiGrid = liniiGrid
            _tipPret = pret
            _tipSursaPret = sursa
        End Sub
        ''' <summary>
        ''' The dates are stored even when the limit is Nelimitat.
        ''' </summary>
        Public Sub setLimitare(ByVal limitare As tipLimitare, ByVal dataMin As Date, ByVal dataMax As Date)
            _tipLimitare = limitare
            _dataMin = dataMin
            _dataMax = dataMax
        End Sub
    End Class

    'Camp selectie vs denumire Oferte in lista actualizare preturi
    Enum tipCautareSurseOferta
        TextCautare
        DenumireResursa
        CostCaracteristic = 2
        DupaNumeDescriereUm = 3
        Furnizori = 4
        UmDescriere = 5
    End Enum
    ''' <summary>
    ''' These numbers match the Tip column of the equivalence rows. ClonareDeconturiInBloc filters
    ''' with Tip = 3 for deconts and Tip = 1 for structures.
    ''' </summary>
    Enum tipCodDuplicat
        Structura = 1
        Deviz = 2
        Decont = 3
        tipDeviz = Deviz
        tipStructura = Structura
    End Enum
    'Selectie oferi cu coduri recoltate din denumirea resursei
    Enum tipFiltruSelectat
        IncepeCu
        Contine
        IncepeCuSiContine
        Exact
        Cod = 4
        Data = 5
        DeLa = 6
        Din = 7
        Pentru = 8
        Pret = 9
        TipAuto = 10
        Toate = 11
        VitezaAuto = 12
    End Enum
    'Pentru identificarea unei inregistrari, se foloseste un 'WHERE' sau o clauza 'Uniformizare'
    Enum tipIdentificareSalvare
        WHERE
        ''' <summary>
        ''' WHERE is 0 and Uniformizare is 1. masura shares value 1, and no member has the value 9.
        ''' </summary>
        Uniformizare
        CodInterior = 2
        ColoaneEditabile = 3
        Deviz = 4
        dupaDenumire = 5
        Implicit = 6
        linie = 7
        Manopera = 8
        ' The price-uniformisation run (frmLista_2012): the price columns whose Salvare is Uniformizare join the save's condition.
        masura = Uniformizare
        resursa = 10
    End Enum

    ''' <summary>
    ''' Aliases share their base member's value. For example, LP_Utilaj, Utilaj and 2 are the same
    ''' value, so turning a value back into text may give any of its names.
    ''' </summary>
    Enum tipTabel
        Material
        Manopera
        Utilaj
        Transport
        ' The transport page's name in getProcentActuailzarePreturi. Mono's ToString of 3 gives TRA: the column settings' paths take NumeDeBaza.
        TRA = Transport
        Fraht
        Beneficiar
        Alias_ = 6
        Altele = 7
        Consum = Fraht
        Favorite = 9
        FrahtMat = Fraht
        ListaBeneficiar = Beneficiar
        ListaLucrari = 12
        ListaResurseCatalog = 13
        LP_Fraht = Fraht
        LP_Manopera = Manopera
        LP_Material = Material
        LP_Transport = Transport
        LP_Utilaj = Utilaj
        ManoperaPM = Manopera
        Materiale = Material
        Norme_Resurse = 21
        NormeTransport = 22
        NormeUtilaj = 23
        Pret_Calculat = 24
        Preturi = 25
        Resurse = 26
        ResurseSubCapitol = 27
    End Enum

    ''' <summary>
    ''' The values are explicit and sparse. Existing members must keep their numbers, and a new
    ''' member needs a number no other member uses.
    ''' </summary>
    Enum SursaPret
        Alta_Sursa = 0
        Pret_BazaPret_Investitii = 10
        Pret_Referinta = 11
        Pret_Oferta = 12
        Pret_Meu = 13
        Pret_Import = 14
        Actualizat = 15
        BazaPret = 16
        Import = 33
        Introduse_rapid_in_deviz = 35
        LaserParts = 37
        Manual = 39
        Oferta = 42
        PretAutomat = 48
        PretEditatUtilizator = 52
        PretManual = 58
        PretManual_Furnizor = 59
        PretManual_Transport = 60
        PretReferintaZilnic = 64
        Propagare = 73
        Referinta = 75
    End Enum
End Class
