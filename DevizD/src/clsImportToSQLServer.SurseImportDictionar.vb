' Copies the source dictionary and its term lists (article variants, materials, labour, equipment,
' transport) into the local tables over one OleDb connection, then turns the source Alias rows
' into terms of one new dictionary and flags one default term per key. Source tables are reached
' by putting _PrfLkTbMainSurse before each table name, while INSERT targets and MAX lookups use
' unprefixed local names. Each step sits between a RaporteazaProgres start/end pair, and a
' Cancelled answer at any of them makes the function return Cancelled at once. SQL text is built
' in the shared field _sqls, the alias and default-term reads reuse one OleDbDataAdapter, and the
' new dictionary's code is computed before the alias loops so every alias term carries it.
Option Compare Text

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer

#Region "Import Surse"

    ''' <summary>
    ''' Returns Cancelled as soon as any progress call reports it, otherwise Continuare once the
    ''' default-term pass has run.
    ''' </summary>
    Private Function SurseImportDictionar(ByRef cnnDBSurse As OleDbConnection) As tipRaportareProgres

        If RaporteazaProgres("Import Dictionar.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Dictionary rows keep their source codDictionar, so the term rows copied next still point
        ' at matching dictionary codes in the local table.
        _sqls = "INSERT INTO Dictionar" & vbCrLf _
              & "    SELECT Dictionar.codDictionar ,Dictionar.Denumire" & vbCrLf _
              & "    FROM " & _PrfLkTbMainSurse & "Dictionar AS Dictionar"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        If RaporteazaProgres("Import Dictionar Articol.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' The variant symbol joins four parts with +, e.g. "X", "Y", "01", "2" give "XY012"; in
        ' Access SQL + yields Null if any part is Null, whereas the alias query below builds the
        ' same code with &, which treats Null as empty. The final join to Dictionar keeps only
        ' terms whose dictionary exists in the source.
        _sqls = "INSERT INTO TermeniVariante" & vbCrLf _
              & "    SELECT TermeniArticol.codTermen AS codTermenVarianta, TermeniArticol.codDictionar, Indicatoare.Simbol+Capitole.Simbol+Articole.Simbol+VarianteB.Simbol AS SimbolVarianta, " & vbCrLf _
              & "        TermeniArticol.Denumire, False AS Predefinit" & vbCrLf _
              & "    FROM  ((((" & _PrfLkTbMainSurse & "Indicatoare AS Indicatoare INNER JOIN " & _PrfLkTbMainSurse & "Capitole AS Capitole ON " & vbCrLf _
              & "        Indicatoare.codIndicator = Capitole.relIndicator) INNER JOIN " & _PrfLkTbMainSurse & "Articole AS Articole ON " & vbCrLf _
              & "        Capitole.codCapitol = Articole.relCapitol) INNER JOIN " & _PrfLkTbMainSurse & "VarianteB AS VarianteB ON Articole.codArticol = VarianteB.relArticol) " & vbCrLf _
              & "        INNER JOIN " & _PrfLkTbMainSurse & "TermeniArticol AS TermeniArticol ON TermeniArticol.codVarianta = VarianteB.codVarianta) " & vbCrLf _
              & "        INNER JOIN " & _PrfLkTbMainSurse & "Dictionar AS Dictionar ON Dictionar.codDictionar = TermeniArticol.codDictionar"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        If RaporteazaProgres("Import Dictionar Material.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Only material terms whose resource has TipResursa=1 land here; the same TermeniMaterial
        ' source filtered on TipResursa=4 feeds TermeniTransport below, so each material term goes
        ' to at most one of the two. The material is stored by its codEx, not by codMaterial.
        _sqls = "INSERT INTO TermeniMaterial" & vbCrLf _
              & "    SELECT TermeniMaterial.codTermen AS codTermenMaterial, TermeniMaterial.codDictionar, MaterialTehnologic.codEx AS codExMaterial, " & vbCrLf _
              & "        TermeniMaterial.Denumire, False AS Predefinit" & vbCrLf _
              & "    FROM (" & _PrfLkTbMainSurse & "TermeniMaterial AS TermeniMaterial INNER JOIN " & vbCrLf _
              & "        " & _PrfLkTbMainSurse & "Dictionar AS Dictionar ON TermeniMaterial.codDictionar = Dictionar.codDictionar) " & vbCrLf _
              & "        INNER JOIN " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic " & vbCrLf _
              & "        ON TermeniMaterial.codMaterial = MaterialTehnologic.codMaterial" & vbCrLf _
              & "    WHERE (((MaterialTehnologic.TipResursa)=1))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        If RaporteazaProgres("Import Dictionar manopera.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Labour terms have no resource-type filter; the nested join still requires each term to
        ' match both a Manopera row and a source Dictionar row.
        _sqls = "INSERT INTO TermeniManopera" & vbCrLf _
              & "    SELECT TermeniManopera.codTermen AS codTermenManopera, TermeniManopera.codDictionar, Manopera.codEx AS codExManopera, " & vbCrLf _
              & "        TermeniManopera.Denumire, False AS Predefinit" & vbCrLf _
              & "    FROM " & _PrfLkTbMainSurse & "Dictionar AS Dictionar INNER JOIN (" & _PrfLkTbMainSurse & "Manopera AS Manopera " & vbCrLf _
              & "        INNER JOIN " & _PrfLkTbMainSurse & "TermeniManopera AS TermeniManopera ON Manopera.codManopera = TermeniManopera.codManopera) ON " & vbCrLf _
              & "        Dictionar.codDictionar = TermeniManopera.codDictionar"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        If RaporteazaProgres("Import Dictionar utilaj.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Same shape as the labour copy, keyed on codUtilaj and stored by the equipment's codEx.
        _sqls = "INSERT INTO TermeniUtilaj" & vbCrLf _
              & "    SELECT TermeniUtilaj.codTermen AS codTermenUtilaj, TermeniUtilaj.codDictionar, Utilaj.codEx AS codExUtilaj, " & vbCrLf _
              & "        TermeniUtilaj.Denumire, False AS Predefinit" & vbCrLf _
              & "    FROM " & _PrfLkTbMainSurse & "Dictionar AS Dictionar INNER JOIN (" & _PrfLkTbMainSurse & "Utilaj AS Utilaj " & vbCrLf _
              & "        INNER JOIN " & _PrfLkTbMainSurse & "TermeniUtilaj AS TermeniUtilaj ON Utilaj.codUtilaj = TermeniUtilaj.codUtilaj) ON " & vbCrLf _
              & "        Dictionar.codDictionar = TermeniUtilaj.codDictionar"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        If RaporteazaProgres("Import Dictionar transport.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Transport terms come from TermeniMaterial, not from a separate term table, and keep
        ' their source codTermen as codTermenTransport.
        _sqls = "INSERT INTO TermeniTransport" & vbCrLf _
              & "    SELECT TermeniMaterial.codTermen AS codTermenTransport, TermeniMaterial.codDictionar, MaterialTehnologic.codEx AS codExTransport, " & vbCrLf _
              & "        TermeniMaterial.Denumire, False AS Predefinit" & vbCrLf _
              & "    FROM (" & _PrfLkTbMainSurse & "TermeniMaterial AS TermeniMaterial INNER JOIN " & vbCrLf _
              & "        " & _PrfLkTbMainSurse & "Dictionar AS Dictionar ON TermeniMaterial.codDictionar = Dictionar.codDictionar) " & vbCrLf _
              & "        INNER JOIN " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic " & vbCrLf _
              & "        ON TermeniMaterial.codMaterial = MaterialTehnologic.codMaterial" & vbCrLf _
              & "    WHERE (((MaterialTehnologic.TipResursa)=4))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        Dim oDict
        ' The MAX is read from the local Dictionar, which now holds the copied rows, so the alias
        ' dictionary goes after them: a maximum of 12 gives 13, and an empty table (DBNull) gives
        ' 1.
        _sqls = "SELECT MAX(codDictionar) FROM Dictionar"
        oDict = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBSurse)
        Dim codDictionar As Long = 1
        If Not IsDBNull(oDict) Then codDictionar = CLng(oDict) + 1

        ' This single dictionary row owns every alias term inserted below; all five alias loops
        ' reuse codDictionar.
        _sqls = "INSERT INTO Dictionar (codDictionar, Denumire)" & vbCrLf _
              & "VALUES(" & codDictionar.ToString & ", 'AliasWDD')"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)


        If RaporteazaProgres("Import Alias Variante.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        Dim cmdSelect As OleDbDataAdapter
        ' The inner query rebuilds each variant's full symbol so it can be matched against
        ' Alias.Cod; several variants can yield the same symbol, so GROUP BY codAlias with FIRST
        ' collapses them to one row per alias. Tip=0 selects variant aliases.
        _sqls = "    SELECT Alias.codAlias AS codAliasVarianta, FIRST(ArtSimbol.cod) AS SimbolVarianta, FIRST(Alias.Alias) AS Alias" & vbCrLf _
              & "    FROM " & _PrfLkTbMainSurse & "Alias AS Alias INNER JOIN " & vbCrLf _
              & "    (" & vbCrLf _
              & "       SELECT VarianteB.codVarianta, Indicatoare.Simbol& Capitole.Simbol& Articole.Simbol& VarianteB.Simbol AS cod" & vbCrLf _
              & "       FROM " & _PrfLkTbMainSurse & "Indicatoare AS Indicatoare INNER JOIN (" & _PrfLkTbMainSurse & "Capitole AS Capitole INNER JOIN " & vbCrLf _
              & "           (" & _PrfLkTbMainSurse & "Articole AS Articole INNER JOIN " & _PrfLkTbMainSurse & "VarianteB AS VarianteB ON Articole.codArticol = VarianteB.relArticol) " & vbCrLf _
              & "           ON Capitole.codCapitol = Articole.relCapitol) ON Indicatoare.codIndicator = Capitole.relIndicator" & vbCrLf _
              & "    ) AS ArtSimbol ON Alias.Cod = ArtSimbol.cod" & vbCrLf _
              & "    WHERE (((Alias.Tip)=0))" & vbCrLf _
              & "    GROUP BY Alias.codAlias"
        ' The adapter is bound to cnnDBSurse here once; every later read only swaps its
        ' CommandText.
        cmdSelect = New OleDbDataAdapter(_sqls, cnnDBSurse)
        Dim dtbSelect As New DataTable
        cmdSelect.Fill(dtbSelect)

        Dim codTermen As Long
        ' Each alias row becomes one new term in the alias dictionary; an empty result inserts
        ' nothing.
        For Each drwSelect As DataRow In dtbSelect.Rows
            ' The MAX is re-read on every pass because each insert raises it: a maximum of 120
            ' gives 121 to the first alias and 122 to the next; an empty table gives 1.
            _sqls = "SELECT MAX(codTermenVarianta) FROM TermeniVariante"
            Dim oTerm As Object = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBSurse)
            codTermen = 1
            If Not IsDBNull(oTerm) Then codTermen = CLng(oTerm) + 1
            ' The symbol has its quotes doubled so the literal keeps them, while the alias text
            ' has each ' turned into a backtick, so an alias written d'apa is stored as d`apa.
            ' Imported alias terms start with Predefinit False.
            _sqls = "INSERT INTO TermeniVariante (codTermenVarianta, codDictionar, SImbolVarianta, Denumire, Predefinit) " & vbCrLf _
                  & "VALUES (" & codTermen & ", " & codDictionar & ", '" & drwSelect("SimbolVarianta").ToString.Replace("'", "''") & "', '" & drwSelect("Alias").ToString.Replace("'", "`") & "',False)"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled


        If RaporteazaProgres("Import Alias Material.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' The '' & prefix makes the material key a text value so the join compares it with
        ' Alias.Cod as text. Tip=1 together with TipResursa=1 picks material aliases; Tip=1 with
        ' TipResursa=4 is taken by the transport step.
        _sqls = "   SELECT Alias.codAlias AS codAliasMaterial, Resursa.codEx AS codExMaterial, Alias.Alias" & vbCrLf _
              & "   FROM " & _PrfLkTbMainSurse & "Alias AS Alias INNER JOIN " & vbCrLf _
              & "   (" & vbCrLf _
              & "       SELECT '' & MaterialTehnologic.codMaterial AS cod, MaterialTehnologic.* " & vbCrLf _
              & "       FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf _
              & "   ) AS Resursa ON Alias.Cod = Resursa.cod" & vbCrLf _
              & "   WHERE (((Alias.Tip)=1) AND ((Resursa.TipResursa)=1))"
        ' A fresh DataTable per step keeps the previous step's rows out of this loop.
        cmdSelect.SelectCommand.CommandText = _sqls
        Dim dtbSelectMat As DataTable
        dtbSelectMat = New DataTable
        cmdSelect.Fill(dtbSelectMat)

        For Each drwSelect As DataRow In dtbSelectMat.Rows
            ' Same MAX+1 key scheme as the variant loop, run against TermeniMaterial.
            _sqls = "SELECT MAX(codTermenMaterial) FROM TermeniMaterial"
            Dim oTerm As Object = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBSurse)
            Dim codTermenMat As Long = 1
            If Not IsDBNull(oTerm) Then codTermenMat = CLng(oTerm) + 1
            ' codEx keeps its quotes by doubling, the alias text gets backticks, matching the
            ' variant insert.
            _sqls = "INSERT INTO TermeniMaterial (codTermenMaterial, codDictionar, codExMaterial, Denumire, Predefinit) " & vbCrLf _
                  & "VALUES (" & codTermenMat & ", " & codDictionar & ", '" & drwSelect("codExMaterial").ToString.Replace("'", "''") & "', '" & drwSelect("Alias").ToString.Replace("'", "`") & "', False)"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled


        If RaporteazaProgres("Import Alias Manopera.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Tip=2 selects labour aliases; unlike materials there is no resource-type test.
        _sqls = "   SELECT Alias.codAlias AS codAliasManopera, Resursa.codEx AS codExManopera, Alias.Alias" & vbCrLf _
              & "   FROM " & _PrfLkTbMainSurse & "Alias AS Alias INNER JOIN " & vbCrLf _
              & "   (" & vbCrLf _
              & "       SELECT '' & Manopera.codManopera AS cod, Manopera.* " & vbCrLf _
              & "       FROM " & _PrfLkTbMainSurse & "Manopera AS Manopera" & vbCrLf _
              & "   ) AS Resursa ON Alias.Cod = Resursa.cod" & vbCrLf _
              & "   WHERE (((Alias.Tip)=2))"
        cmdSelect.SelectCommand.CommandText = _sqls
        Dim dtbSelectMan As DataTable
        dtbSelectMan = New DataTable
        cmdSelect.Fill(dtbSelectMan)

        ' Each labour alias gets its own MAX+1 key in TermeniManopera under the alias dictionary.
        For Each drwSelect As DataRow In dtbSelectMan.Rows
            _sqls = "SELECT MAX(codTermenManopera) FROM TermeniManopera"
            Dim oTerm As Object = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBSurse)
            Dim codTermenMan As Long = 1
            If Not IsDBNull(oTerm) Then codTermenMan = CLng(oTerm) + 1
            _sqls = "INSERT INTO TermeniManopera (codTermenManopera, codDictionar, codExManopera, Denumire, Predefinit) " & vbCrLf _
                  & "VALUES (" & codTermenMan & ", " & codDictionar & ", '" & drwSelect("codExManopera").ToString.Replace("'", "''") & "', '" & drwSelect("Alias").ToString.Replace("'", "`") & "', False)"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled


        If RaporteazaProgres("Import Alias Utilaj.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Tip=3 selects equipment aliases, matched on the text form of codUtilaj.
        _sqls = "   SELECT Alias.codAlias AS codAliasUtilaj, Resursa.codEx AS codExUtilaj, Alias.Alias" & vbCrLf _
              & "   FROM " & _PrfLkTbMainSurse & "Alias AS Alias INNER JOIN " & vbCrLf _
              & "   (" & vbCrLf _
              & "       SELECT '' & Utilaj.codUtilaj AS cod, Utilaj.* " & vbCrLf _
              & "       FROM " & _PrfLkTbMainSurse & "Utilaj AS Utilaj" & vbCrLf _
              & "   ) AS Resursa ON Alias.Cod = Resursa.cod" & vbCrLf _
              & "   WHERE (((Alias.Tip)=3))"
        cmdSelect.SelectCommand.CommandText = _sqls
        Dim dtbSelectUtil As DataTable
        dtbSelectUtil = New DataTable
        cmdSelect.Fill(dtbSelectUtil)

        ' Same per-row MAX+1 key and escaping as the other alias loops, against TermeniUtilaj.
        For Each drwSelect As DataRow In dtbSelectUtil.Rows
            _sqls = "SELECT MAX(codTermenUtilaj) FROM TermeniUtilaj"
            Dim oTerm As Object = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBSurse)
            Dim codTermenUtil As Long = 1
            If Not IsDBNull(oTerm) Then codTermenUtil = CLng(oTerm) + 1
            _sqls = "INSERT INTO TermeniUtilaj (codTermenUtilaj, codDictionar, codExUtilaj, Denumire, Predefinit) " & vbCrLf _
                  & "VALUES (" & codTermenUtil & ", " & codDictionar & ", '" & drwSelect("codExUtilaj").ToString.Replace("'", "''") & "', '" & drwSelect("Alias").ToString.Replace("'", "`") & "', false)"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        If RaporteazaProgres("Import Alias Transport.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Transport aliases share Tip=1 with materials and are told apart only by TipResursa=4, so
        ' a given material alias ends up in exactly one of the two term tables.
        _sqls = "   SELECT Alias.codAlias AS codAliasTransport, Resursa.codEx AS codExTransport, Alias.Alias" & vbCrLf _
              & "   FROM " & _PrfLkTbMainSurse & "Alias AS Alias INNER JOIN " & vbCrLf _
              & "   (" & vbCrLf _
              & "       SELECT '' & MaterialTehnologic.codMaterial AS cod, MaterialTehnologic.codMaterial AS codTransport, MaterialTehnologic.* " & vbCrLf _
              & "       FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf _
              & "   ) AS Resursa ON Alias.Cod = Resursa.cod" & vbCrLf _
              & "   WHERE (((Alias.Tip)=1) AND ((Resursa.TipResursa)=4))"
        cmdSelect.SelectCommand.CommandText = _sqls
        Dim dtbSelectTranspor As DataTable
        dtbSelectTranspor = New DataTable
        cmdSelect.Fill(dtbSelectTranspor)

        ' Keys come from TermeniTransport's own MAX, independent of the material counter.
        For Each drwSelect As DataRow In dtbSelectTranspor.Rows
            _sqls = "SELECT MAX(codTermenTransport) FROM TermeniTransport"
            Dim oTerm As Object = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBSurse)
            Dim codTermenTransport As Long = 1
            If Not IsDBNull(oTerm) Then codTermenTransport = CLng(oTerm) + 1
            _sqls = "INSERT INTO TermeniTransport (codTermenTransport, codDictionar, codExTransport, Denumire, Predefinit) " & vbCrLf _
                  & "VALUES (" & codTermenTransport & ", " & codDictionar & ", '" & drwSelect("codExTransport").ToString.Replace("'", "''") & "', '" & drwSelect("Alias").ToString.Replace("'", "`") & "', false)"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next
        'Initializam Termeni predefiniti
        _sqls = "SELECT FIRST(codTermenVarianta) AS codTermenVarianta, SimbolVarianta, codDictionar FROM TermeniVariante GROUP BY SimbolVarianta, codDictionar"
        ' Default-term pass: rows are grouped by symbol and dictionary, FIRST picks one term code
        ' per group, and that term is set Predefinit True. Because alias terms carry the new
        ' dictionary's code, they form groups of their own and get their own default. Example:
        ' terms 40 and 41 share symbol S in dictionary 3, so one of them is flagged.
        cmdSelect.SelectCommand.CommandText = _sqls
        Dim dtbSelectTvd As New DataTable
        cmdSelect.Fill(dtbSelectTvd)
        Dim drwTvd As DataRow
        ' Select() with no filter returns every group row; one UPDATE is issued per group.
        For Each drwTvd In dtbSelectTvd.Select()
            _sqls = "UPDATE TermeniVariante SET Predefinit = True WHERE codTermenVarianta=" & drwTvd("codTermenVarianta").ToString
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next

        ' Same default pass for materials, grouped by codExMaterial and dictionary.
        _sqls = "SELECT FIRST(codTermenMaterial) AS codTermenMaterial, codExMaterial, codDictionar FROM TermeniMaterial GROUP BY codExMaterial, codDictionar"
        cmdSelect.SelectCommand.CommandText = _sqls
        Dim dtbSelectTmd As New DataTable
        cmdSelect.Fill(dtbSelectTmd)
        Dim drwTmd As DataRow
        For Each drwTmd In dtbSelectTmd.Select()
            _sqls = "UPDATE TermeniMaterial SET Predefinit = True WHERE codTermenMaterial=" & drwTmd("codTermenMaterial").ToString
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next

        ' Same default pass for labour terms, grouped by codExManopera and dictionary.
        _sqls = "SELECT FIRST(codTermenManopera) AS codTermenManopera, codExManopera, codDictionar FROM TermeniManopera GROUP BY codExManopera, codDictionar"
        cmdSelect.SelectCommand.CommandText = _sqls
        Dim dtbSelectTnd As New DataTable
        cmdSelect.Fill(dtbSelectTnd)
        Dim drwTnd As DataRow
        For Each drwTnd In dtbSelectTnd.Select()
            _sqls = "UPDATE TermeniManopera SET Predefinit = True WHERE codTermenManopera=" & drwTnd("codTermenManopera").ToString
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next

        ' Same default pass for equipment terms, grouped by codExUtilaj and dictionary.
        _sqls = "SELECT FIRST(codTermenUtilaj) AS codTermenUtilaj, codExUtilaj, codDictionar FROM TermeniUtilaj GROUP BY codExUtilaj, codDictionar"
        cmdSelect.SelectCommand.CommandText = _sqls
        Dim dtbSelectTpd As New DataTable
        cmdSelect.Fill(dtbSelectTpd)
        Dim drwTpd As DataRow
        For Each drwTpd In dtbSelectTpd.Select()
            _sqls = "UPDATE TermeniUtilaj SET Predefinit = True WHERE codTermenUtilaj=" & drwTpd("codTermenUtilaj").ToString
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next

        ' Same default pass for transport terms, grouped by codExTransport and dictionary.
        _sqls = "SELECT FIRST(codTermenTransport) AS codTermenTransport, codExTransport, codDictionar FROM TermeniTransport GROUP BY codExTransport, codDictionar"
        cmdSelect.SelectCommand.CommandText = _sqls
        Dim dtbSelectTrd As New DataTable
        cmdSelect.Fill(dtbSelectTrd)
        Dim drwTrd As DataRow
        For Each drwTrd In dtbSelectTrd.Select()
            _sqls = "UPDATE TermeniTransport SET Predefinit = True WHERE codTermenTransport=" & drwTrd("codTermenTransport").ToString
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Next

        ' This Done closes the step opened before the transport alias query, so the whole
        ' default-term pass runs inside that step.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' Reached only when no progress call reported Cancelled.
        Return tipRaportareProgres.Continuare
    End Function

#End Region


End Class
