' Writes an edited copy of a structure back over its original and then removes the copy. Both
' routines take the code pairs in an EchivalenteCoduri table, each linking a source (original)
' code to a destination (clone) code for a structure, deviz or decont, and turn them into SQL IN
' lists and CASE expressions. Salvare_Structura_PM deletes the original's dependent rows and
' copies the clone's rows back under the original codes. It then overwrites the original Structura
' rows from their clones. Sterg_Editat deletes the clone rows and the pairing records, so it has
' to run after Salvare_Structura_PM, which reads those same clone rows and pairings. Every
' statement runs through the one SqlCommand passed in.
Imports System.Data.SqlClient

Partial Public Class utilListePreturi_2012

    ''' <summary>
    ''' Runs in three phases. First it deletes every dependent row of the original codes. Then it
    ''' reinserts the clone's dependent rows with each clone code mapped back to its source code.
    ''' Last it updates the Structura rows in place. tipLista picks the table family: Decont uses
    ''' the *Decont tables keyed by codDecont, and any other value uses the deviz tables keyed by
    ''' codDeviz. Rows of the type not chosen are neither deleted nor copied.
    ''' </summary>
    Public Shared Sub Salvare_Structura_PM(ByRef cmm As SqlCommand, ByVal codInvestitieSursa As Long, ByVal codInvestitieClona As Long, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByVal tipLista As enum_TipEditor)
        ' Each IN list is seeded with "0" so it is never empty: with no rows of a type, the filter
        ' becomes IN (0). Each CASE string is seeded with its column name, and a WHEN branch is
        ' added per pair.
        Dim strCodStructuraInitiala As String = "0", strCodInvestitiPRGSClonareIN As String = "0", strCodInvestitiPRGSClonareOUT As String = " CASE codStructura"
        Dim strCodInvestitiOUTPRGS As String = " CASE codStructura"

        Dim strCodDevizInitiala As String = "0", strCodDevizClonareIN As String = "0", strCodDevizClonareOUT As String = " CASE codDeviz"
        Dim strCodDevizClonareOUTINV As String = " CASE codDeviz"

        Dim strCodDecontInitiala As String = "0", strCodDecontClonareIN As String = "0", strCodDecontClonareOUT As String = " CASE codDecont"
        Dim strCodDecontOUTINV As String = " CASE codDecont"
        ' Example: Tip 1 rows (codSursa 10, codDestinatie 50) and (11, 51) give Initiala "0, 10,
        ' 11", ClonareIN "0, 50, 51" and ClonareOUT " CASE codStructura WHEN 50 THEN 10 WHEN 51
        ' THEN 11 ELSE 0 END ".
        For Each inregEch As dsLista_2012.EchivalenteCoduriRow In dtEchivalente
            ' Tip 1 feeds the structure strings, 2 the deviz strings and 3 the decont strings.
            ' Rows with any other Tip value are skipped.
            Select Case inregEch.Tip
                Case 1 'Structura
                    strCodStructuraInitiala &= ", " & inregEch.codSursa
                    strCodInvestitiPRGSClonareIN &= ", " & inregEch.codDestinatie
                    ' ClonareOUT maps a clone code back to its source code; the reinserts below
                    ' use it. The OUT/OUTINV strings map the other way, from source to clone.
                    strCodInvestitiPRGSClonareOUT &= " WHEN " & inregEch.codDestinatie & " THEN " & inregEch.codSursa
                    strCodInvestitiOUTPRGS &= " WHEN " & inregEch.codSursa & " THEN " & inregEch.codDestinatie
                Case 2 'Deviz
                    strCodDevizInitiala &= ", " & inregEch.codSursa
                    strCodDevizClonareIN &= ", " & inregEch.codDestinatie
                    strCodDevizClonareOUT &= " WHEN " & inregEch.codDestinatie & " THEN " & inregEch.codSursa
                    strCodDevizClonareOUTINV &= " WHEN " & inregEch.codSursa & " THEN " & inregEch.codDestinatie
                Case 3 'Decont
                    strCodDecontInitiala &= ", " & inregEch.codSursa
                    strCodDecontClonareIN &= ", " & inregEch.codDestinatie
                    strCodDecontClonareOUT &= " WHEN " & inregEch.codDestinatie & " THEN " & inregEch.codSursa
                    strCodDecontOUTINV &= " WHEN " & inregEch.codSursa & " THEN " & inregEch.codDestinatie
            End Select
        Next

        ' Closes each CASE. A value with no WHEN branch becomes 0.
        strCodInvestitiPRGSClonareOUT &= " ELSE 0 END "
        strCodInvestitiOUTPRGS &= " ELSE 0 END "
        strCodDevizClonareOUT &= " ELSE 0 END "
        strCodDevizClonareOUTINV &= " ELSE 0 END "
        strCodDecontClonareOUT &= " ELSE 0 END "
        strCodDecontOUTINV &= " ELSE 0 END "

        Dim sqlString As String
        Dim randuriAfectate As Object

        ' The delete phase filters on source codes, so it clears only rows that belong to the
        ' original structures. Those rows are replaced by the clone's copies below.
        sqlString = "   DELETE FROM PIPM" & vbCrLf & _
                "   FROM ProprietatiInvestitiePM AS PIPM" & vbCrLf & _
                "   WHERE PIPM.codStructura IN (" & strCodStructuraInitiala & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)


        sqlString = "   DELETE FROM A" & vbCrLf & _
                "   FROM Alocare AS A" & vbCrLf & _
                "   WHERE A.codStructura IN (" & strCodStructuraInitiala & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)

        sqlString = "   DELETE FROM LSF" & vbCrLf & _
                "   FROM Link_Structura_Fisier AS LSF" & vbCrLf & _
                "   WHERE LSF.codStructura IN (" & strCodStructuraInitiala & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)

        sqlString = "   DELETE FROM ZS" & vbCrLf & _
                "   FROM ZileSpeciale AS ZS" & vbCrLf & _
                "   WHERE ZS.codStructura IN (" & strCodStructuraInitiala & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)


        ' OR removes every precedence edge that touches an original structure at either end,
        ' including edges to structures outside the mapping.
        sqlString = "   DELETE FROM PS" & vbCrLf & _
                "   FROM PrecedentaStructura AS PS" & vbCrLf & _
                "   WHERE PS.codStructuraPredecesor IN (" & strCodStructuraInitiala & ") OR PS.codStructuraSuccesor IN (" & strCodStructuraInitiala & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)

        ' The IIf calls switch the table and the predecessor/successor columns between the decont
        ' and deviz families. The same choice is repeated in each later statement, so all of them
        ' use the same family.
        sqlString = "   DELETE FROM PGR" & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "PrecedentaGrupResursaDecont", "PrecedentaGrupResursa").ToString & " AS PGR" & vbCrLf & _
                "   WHERE PGR." & IIf(tipLista = enum_TipEditor.Decont, "codDecontPredecesor IN(" & strCodDecontInitiala & ") OR codDecontSuccesor IN(" & strCodDecontInitiala & ")", "codDevizPredecesor IN(" & strCodDevizInitiala & ") OR codDevizSuccesor IN(" & strCodDevizInitiala & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        ' The link, resource and parent tables are cleared before GrupResursa/GrupResursaDecont
        ' itself, and groups are deleted last in this phase.
        sqlString = "   DELETE FROM LDGR" & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "Link_Deviz_GrupResursaDecont", "Link_Deviz_GrupResursa").ToString & " AS LDGR" & vbCrLf & _
                "   WHERE LDGR." & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontInitiala & ")", "codDeviz IN(" & strCodDevizInitiala & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        sqlString = "   DELETE FROM LGRR" & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString & " AS LGRR" & vbCrLf & _
                "   WHERE LGRR." & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontInitiala & ")", "codDeviz IN(" & strCodDevizInitiala & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        sqlString = "   DELETE FROM R" & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "ResursaDecont", "Resursa").ToString & " AS R" & vbCrLf & _
                "   WHERE R." & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontInitiala & ")", "codDeviz IN(" & strCodDevizInitiala & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        sqlString = "   DELETE FROM GRP" & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "GrupResursaParintiDecont", "GrupResursaParinti").ToString & " AS GRP" & vbCrLf & _
                "   WHERE GRP." & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontInitiala & ")", "codDeviz IN(" & strCodDevizInitiala & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        sqlString = "   DELETE FROM GR" & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "GrupResursaDecont", "GrupResursa").ToString & " AS GR" & vbCrLf & _
                "   WHERE GR." & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontInitiala & ")", "codDeviz IN(" & strCodDevizInitiala & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        'CLONARE
        Dim strColDevizDecont As String = IIf(tipLista = enum_TipEditor.Decont, "codDecont", "codDeviz").ToString
        Dim strColStructura As String = "codStructura"
        Dim strColDevizDecontOUT As String
        Dim strColDevizDecontResursa As String

        'RECLONARE
        Dim strColInsertProprietatiInvestitie As String
        Dim strColInsertAlocare As String
        Dim strColInsertLink_Structura_Fisier As String
        Dim strColInsertZileSpeciale As String
        Dim strColInsertGrupResursaDevizDecont As String
        Dim gatherColPredecesor As String
        Dim gatherColSuccesor As String
        Dim strColInsertPrecedentaStructura As String
        Dim strColInsertPrecedentaGrupResursaDevizDecont As String
        Dim strColInsertLink_DevizDecont_GrupResursa As String
        Dim strColInsertResursa As String
        Dim strColInsertLink_GrupResursa_DevizDecont_Resursa As String
        Dim strColInsertGrupResursaParinti As String


        ' The column list returned here is used as a template: the "<>Col_1<>" placeholder becomes
        ' the plain column name in the INSERT list and the mapping CASE in the SELECT list. All
        ' other columns are copied unchanged from the clone row. Example: a clone row with
        ' codStructura 50 is inserted again with codStructura 10.
        strColInsertProprietatiInvestitie = ClonareStructuraInBloc.getColoaneInsertStringTabel("ProprietatiInvestitiePM", strColStructura, "", "", "", "", "", "", "")
        sqlString = "   INSERT INTO ProprietatiInvestitiePM" & vbCrLf & _
                "           (" & strColInsertProprietatiInvestitie.Replace("<>Col_1<>", strColStructura) & ")" & vbCrLf & _
                "   SELECT " & strColInsertProprietatiInvestitie.Replace("<>Col_1<>", strCodInvestitiPRGSClonareOUT & " AS " & strColStructura) & vbCrLf & _
                "   FROM ProprietatiInvestitiePM" & vbCrLf & _
                "   WHERE codStructura IN(" & strCodInvestitiPRGSClonareIN & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)


        ' Same pattern as above, filtered on clone structure codes and remapped to source codes.
        strColInsertAlocare = ClonareStructuraInBloc.getColoaneInsertStringTabel("Alocare", strColStructura, "", "", "", "", "", "", "")
        sqlString = "   INSERT INTO Alocare" & vbCrLf & _
                "           (" & strColInsertAlocare.Replace("<>Col_1<>", strColStructura) & ")" & vbCrLf & _
                "   SELECT " & strColInsertAlocare.Replace("<>Col_1<>", strCodInvestitiPRGSClonareOUT & " AS " & strColStructura) & vbCrLf & _
                "   FROM Alocare" & vbCrLf & _
                "   WHERE codStructura IN(" & strCodInvestitiPRGSClonareIN & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)

        strColInsertLink_Structura_Fisier = ClonareStructuraInBloc.getColoaneInsertStringTabel("Link_Structura_Fisier", strColStructura, "", "", "", "", "", "", "")
        sqlString = "   INSERT INTO Link_Structura_Fisier" & vbCrLf & _
                "           (" & strColInsertLink_Structura_Fisier.Replace("<>Col_1<>", strColStructura) & ")" & vbCrLf & _
                "   SELECT " & strColInsertLink_Structura_Fisier.Replace("<>Col_1<>", strCodInvestitiPRGSClonareOUT & " AS " & strColStructura) & vbCrLf & _
                "   FROM Link_Structura_Fisier" & vbCrLf & _
                "   WHERE codStructura IN(" & strCodInvestitiPRGSClonareIN & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)

        strColInsertZileSpeciale = ClonareStructuraInBloc.getColoaneInsertStringTabel("ZileSpeciale", strColStructura, "", "", "", "", "", "", "")
        sqlString = "   INSERT INTO ZileSpeciale" & vbCrLf & _
                "           (" & strColInsertZileSpeciale.Replace("<>Col_1<>", strColStructura) & ")" & vbCrLf & _
                "   SELECT " & strColInsertZileSpeciale.Replace("<>Col_1<>", strCodInvestitiPRGSClonareOUT & " AS " & strColStructura) & vbCrLf & _
                "   FROM ZileSpeciale" & vbCrLf & _
                "   WHERE codStructura IN(" & strCodInvestitiPRGSClonareIN & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)


        ' The group table is refilled before the precedence, link, resource and parent tables that
        ' follow. The CASE used is the decont or deviz one, matching the table family.
        strColInsertGrupResursaDevizDecont = ClonareStructuraInBloc.getColoaneInsertStringTabel(IIf(tipLista = enum_TipEditor.Decont, "GrupResursaDecont", "GrupResursa").ToString, strColDevizDecont, "", "", "", "", "", "", "")
        sqlString = "   INSERT INTO " & IIf(tipLista = enum_TipEditor.Decont, "GrupResursaDecont", "GrupResursa").ToString & vbCrLf & _
                "           (" & strColInsertGrupResursaDevizDecont.Replace("<>Col_1<>", strColDevizDecont) & ")" & vbCrLf & _
                "   SELECT " & strColInsertGrupResursaDevizDecont.Replace("<>Col_1<>", IIf(tipLista = enum_TipEditor.Decont, strCodDecontClonareOUT, strCodDevizClonareOUT).ToString & " AS " & strColDevizDecont) & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "GrupResursaDecont", "GrupResursa").ToString & vbCrLf & _
                "   WHERE " & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontClonareIN & ")", "codDeviz IN(" & strCodDevizClonareIN & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        ' The column names codStructuraPredecesor and codStructuraSuccesor are built from the base
        ' name. The template then carries two placeholders, one per edge end.
        gatherColPredecesor = strColStructura & "Predecesor"
        gatherColSuccesor = strColStructura & "Succesor"
        strColInsertPrecedentaStructura = ClonareStructuraInBloc.getColoaneInsertStringTabel("PrecedentaStructura", gatherColPredecesor, gatherColSuccesor, "", "", "", "", "", "")
        ' Replace turns " CASE codStructura WHEN 50 THEN 10 …" into " CASE codStructuraPredecesor
        ' WHEN 50 THEN 10 …". It only touches the column name, because the WHEN values are
        ' numbers. AND keeps only edges with both ends among the clones: 50→51 is copied as 10→11,
        ' while 50→99 is not copied when 99 has no pair.
        sqlString = "   INSERT INTO PrecedentaStructura" & vbCrLf & _
                "           (" & strColInsertPrecedentaStructura.Replace("<>Col_1<>", gatherColPredecesor).Replace("<>Col_2<>", gatherColSuccesor) & ")" & vbCrLf & _
                "   SELECT " & strColInsertPrecedentaStructura.Replace("<>Col_1<>", strCodInvestitiPRGSClonareOUT.Replace("codStructura", "codStructuraPredecesor") & " AS " & gatherColPredecesor).Replace("<>Col_2<>", strCodInvestitiPRGSClonareOUT.Replace("codStructura", "codStructuraSuccesor") & " AS " & gatherColSuccesor) & vbCrLf & _
                "   FROM PrecedentaStructura" & vbCrLf & _
                "   WHERE codStructuraPredecesor IN(" & strCodInvestitiPRGSClonareIN & ") AND codStructuraSuccesor IN(" & strCodInvestitiPRGSClonareIN & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)

        gatherColPredecesor = strColDevizDecont & "Predecesor"
        gatherColSuccesor = strColDevizDecont & "Succesor"
        ' Same two-ended remap for group precedence. The column name inside the decont or deviz
        ' CASE is swapped for its Predecesor/Succesor variant.
        strColInsertPrecedentaGrupResursaDevizDecont = ClonareStructuraInBloc.getColoaneInsertStringTabel(IIf(tipLista = enum_TipEditor.Decont, "PrecedentaGrupResursaDecont", "PrecedentaGrupResursa").ToString, gatherColPredecesor, gatherColSuccesor, "", "", "", "", "", "")
        sqlString = "   INSERT INTO " & IIf(tipLista = enum_TipEditor.Decont, "PrecedentaGrupResursaDecont", "PrecedentaGrupResursa").ToString & vbCrLf & _
                "           (" & strColInsertPrecedentaGrupResursaDevizDecont.Replace("<>Col_1<>", gatherColPredecesor).Replace("<>Col_2<>", gatherColSuccesor) & ")" & vbCrLf & _
                "   SELECT " & strColInsertPrecedentaGrupResursaDevizDecont.Replace("<>Col_1<>", IIf(tipLista = enum_TipEditor.Decont, strCodDecontClonareOUT.Replace("codDecont", "codDecontPredecesor"), strCodDevizClonareOUT.Replace("codDeviz", "codDevizPredecesor")).ToString & " AS " & gatherColPredecesor).Replace("<>Col_2<>", IIf(tipLista = enum_TipEditor.Decont, strCodDecontClonareOUT.Replace("codDecont", "codDecontSuccesor"), strCodDevizClonareOUT.Replace("codDeviz", "codDevizSuccesor")).ToString & " AS " & gatherColSuccesor) & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "PrecedentaGrupResursaDecont", "PrecedentaGrupResursa").ToString & vbCrLf & _
                "   WHERE " & IIf(tipLista = enum_TipEditor.Decont, "codDecontPredecesor IN(" & strCodDecontClonareIN & ") AND codDecontSuccesor IN(" & strCodDecontClonareIN & ")", "codDevizPredecesor IN(" & strCodDevizClonareIN & ") AND codDevizSuccesor IN(" & strCodDevizClonareIN & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        ' In the decont family this link table is still named Link_Deviz_GrupResursaDecont, but it
        ' is filtered and remapped on codDecont.
        strColInsertLink_DevizDecont_GrupResursa = ClonareStructuraInBloc.getColoaneInsertStringTabel(IIf(tipLista = enum_TipEditor.Decont, "Link_Deviz_GrupResursaDecont", "Link_Deviz_GrupResursa").ToString, strColDevizDecont, "", "", "", "", "", "", "")
        sqlString = "   INSERT INTO " & IIf(tipLista = enum_TipEditor.Decont, "Link_Deviz_GrupResursaDecont", "Link_Deviz_GrupResursa").ToString & vbCrLf & _
                "           (" & strColInsertLink_DevizDecont_GrupResursa.Replace("<>Col_1<>", strColDevizDecont) & ")" & vbCrLf & _
                "   SELECT " & strColInsertLink_DevizDecont_GrupResursa.Replace("<>Col_1<>", IIf(tipLista = enum_TipEditor.Decont, strCodDecontClonareOUT, strCodDevizClonareOUT).ToString & " AS " & strColDevizDecont) & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "Link_Deviz_GrupResursaDecont", "Link_Deviz_GrupResursa").ToString & vbCrLf & _
                "   WHERE " & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontClonareIN & ")", "codDeviz IN(" & strCodDevizClonareIN & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        strColDevizDecontResursa = IIf(tipLista = enum_TipEditor.Decont, "codDecont", "codDeviz").ToString
        strColDevizDecontOUT = IIf(tipLista = enum_TipEditor.Decont, "codDecont", "codDeviz").ToString
        ' Resource rows get their deviz or decont code through the same CASE. All other columns
        ' come straight from the clone rows.
        strColInsertResursa = ClonareStructuraInBloc.getColoaneInsertStringTabel(IIf(tipLista = enum_TipEditor.Decont, "ResursaDecont", "Resursa").ToString, strColDevizDecontResursa, "", "", "", "", "", "", "")
        sqlString = "   INSERT INTO " & IIf(tipLista = enum_TipEditor.Decont, "ResursaDecont", "Resursa").ToString & vbCrLf & _
                "           (" & strColInsertResursa.Replace("<>Col_1<>", strColDevizDecontResursa) & ")" & vbCrLf & _
                "   SELECT " & strColInsertResursa.Replace("<>Col_1<>", IIf(tipLista = enum_TipEditor.Decont, strCodDecontClonareOUT, strCodDevizClonareOUT).ToString & " AS " & strColDevizDecontResursa) & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "ResursaDecont", "Resursa").ToString & vbCrLf & _
                "   WHERE " & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontClonareIN & ")", "codDeviz IN(" & strCodDevizClonareIN & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        strColInsertLink_GrupResursa_DevizDecont_Resursa = ClonareStructuraInBloc.getColoaneInsertStringTabel(IIf(tipLista = enum_TipEditor.Decont, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString, strColDevizDecont, "", "", "", "", "", "", "")
        sqlString = "   INSERT INTO " & IIf(tipLista = enum_TipEditor.Decont, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString & vbCrLf & _
                "           (" & strColInsertLink_GrupResursa_DevizDecont_Resursa.Replace("<>Col_1<>", strColDevizDecont) & ")" & vbCrLf & _
                "   SELECT " & strColInsertLink_GrupResursa_DevizDecont_Resursa.Replace("<>Col_1<>", IIf(tipLista = enum_TipEditor.Decont, strCodDecontClonareOUT, strCodDevizClonareOUT).ToString & " AS " & strColDevizDecont) & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString & vbCrLf & _
                "   WHERE " & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontClonareIN & ")", "codDeviz IN(" & strCodDevizClonareIN & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        ' GrupResursaParinti rows are remapped only on the deviz/decont column. Any other column
        ' is copied as stored on the clone row.
        strColInsertGrupResursaParinti = ClonareStructuraInBloc.getColoaneInsertStringTabel(IIf(tipLista = enum_TipEditor.Decont, "GrupResursaParintiDecont", "GrupResursaParinti").ToString, strColDevizDecont, "", "", "", "", "", "", "")
        sqlString = "   INSERT INTO " & IIf(tipLista = enum_TipEditor.Decont, "GrupResursaParintiDecont", "GrupResursaParinti").ToString & vbCrLf & _
                "           (" & strColInsertGrupResursaParinti.Replace("<>Col_1<>", strColDevizDecont) & ")" & vbCrLf & _
                "   SELECT " & strColInsertGrupResursaParinti.Replace("<>Col_1<>", IIf(tipLista = enum_TipEditor.Decont, strCodDecontClonareOUT, strCodDevizClonareOUT).ToString & " AS " & strColDevizDecont) & vbCrLf & _
                "   FROM " & IIf(tipLista = enum_TipEditor.Decont, "GrupResursaParintiDecont", "GrupResursaParinti").ToString & vbCrLf & _
                "   WHERE " & IIf(tipLista = enum_TipEditor.Decont, "codDecont IN(" & strCodDecontClonareIN & ")", "codDeviz IN(" & strCodDevizClonareIN & ")").ToString
        randuriAfectate = executeNonQuery(sqlString, cmm)

        ' Copies every Structura column except codStructura and codParinte from the clone row onto
        ' its original row, matched through EditariStructuriEchivalenteCoduri for this
        ' source/clone pair (its structure rows: the estimates' rows have codes of their own). Structura rows are updated in place rather than deleted and
        ' reinserted, so original codes stay. The parent is remapped from the clone parent code to
        ' its original code. When the clone parent has no mapping row, ISNULL keeps the current
        ' parent.
        Dim updateColoane As String = getColoaneTabelUpdate("Structura", "StructuraClona", "'codStructura', 'codParinte'", CType(cmm, SqlClient.SqlCommand))
        ' The root's parent is read before the UPDATE below changes codParinte. That lets the
        ' statement after it put back the value the source root had beforehand.
        Dim codParinteInitial As Long = getLongValue(utilDB.executeScalar("SELECT     codParinte FROM         Structura WHERE     (codStructura = " & codInvestitieSursa & ")", cmm))
        sqlString = "UPDATE    Structura" & vbCrLf & _
                    "SET              codParinte = ISNULL(EditariStructuriEchivalenteCoduri_Parinte.codSursa, Structura.codParinte)" & vbCrLf & _
                    ", " & updateColoane & vbCrLf & _
                    "FROM         Structura INNER JOIN" & vbCrLf & _
                    "                      EditariStructuriEchivalenteCoduri AS EditariStructuriEchivalenteCoduri_Structura ON " & vbCrLf & _
                    "                      Structura.codStructura = EditariStructuriEchivalenteCoduri_Structura.codSursa AND EditariStructuriEchivalenteCoduri_Structura.Tip = " & CInt(tipCodDuplicat.Structura) & " INNER JOIN" & vbCrLf & _
                    "                      Structura AS StructuraClona ON EditariStructuriEchivalenteCoduri_Structura.codDestinatie = StructuraClona.codStructura LEFT OUTER JOIN" & vbCrLf & _
                    "                      EditariStructuriEchivalenteCoduri AS EditariStructuriEchivalenteCoduri_Parinte ON " & vbCrLf & _
                    "                      StructuraClona.codParinte = EditariStructuriEchivalenteCoduri_Parinte.codDestinatie AND EditariStructuriEchivalenteCoduri_Parinte.Tip = " & CInt(tipCodDuplicat.Structura) & vbCrLf & _
                    "WHERE     (EditariStructuriEchivalenteCoduri_Structura.codStructura = " & codInvestitieSursa & ") AND " & vbCrLf & _
                    "                      (EditariStructuriEchivalenteCoduri_Structura.codStructuraEditare = " & codInvestitieClona & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)

        ' Puts the saved parent back on the source root. The filter Nivel = 100 means this changes
        ' a row only when the source root's Nivel is 100; otherwise it affects nothing.
        sqlString = "UPDATE    Structura" & vbCrLf & _
                    "SET              codParinte = " & codParinteInitial & vbCrLf & _
                    "WHERE     (codStructura = " & codInvestitieSursa & ") AND (Nivel = " & 100L & ")"
        randuriAfectate = executeNonQuery(sqlString, cmm)
    End Sub

    ''' <summary>
    ''' Builds an UPDATE that copies columns from one clone Structura row onto one source row. Each
    ''' side of the CROSS JOIN is filtered to a single code, so it pairs exactly one row with one.
    ''' The SET expressions in coloane can therefore refer to StructuraClona. Example: codSursa 10
    ''' and codDestinatie 50 update row 10 from row 50. coloane is placed between SET and FROM as
    ''' given.
    ''' </summary>
    Private Shared Function getSqlsUpdateStructura(ByVal codSursa As Long, ByVal codDestinatie As Long, ByVal coloane As String) As String
        Return "   UPDATE    Structura" & vbCrLf & _
               "   SET   " & coloane & _
               "   FROM Structura CROSS JOIN" & vbCrLf & _
               "       Structura AS StructuraClona" & vbCrLf & _
               "   WHERE (Structura.codStructura = " & codSursa & ") " & vbCrLf & _
               "       AND (StructuraClona.codStructura = " & codDestinatie & ")"
    End Function

    ''' <summary>
    ''' Removes the clone side of an edit: decont rows first, then deviz rows, then Structura rows,
    ''' then the pairing records for the source/clone pair. tipDuplicare is passed only to that last
    ''' call.
    ''' </summary>
    Public Shared Sub Sterg_Editat(ByRef cmm As SqlCommand, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByVal codInvestitieSursa As Long, ByVal codInvestitieClona As Long, ByVal tipDuplicare As Structura.enum_TipDuplicare)
        ' Only destination (clone) codes are collected, so the source rows that
        ' Salvare_Structura_PM just rewrote are left alone. The "0" seed keeps each list valid.
        Dim strCodStructura As String = "0", strCodDeviz As String = "0", strCodDecont As String = "0"

        For Each inregEch As dsLista_2012.EchivalenteCoduriRow In dtEchivalente
            Select Case inregEch.Tip
                Case 1 'Structura
                    strCodStructura &= ", " & inregEch.codDestinatie
                Case 2 'Deviz
                    strCodDeviz &= ", " & inregEch.codDestinatie
                Case 3 'Decont
                    strCodDecont &= ", " & inregEch.codDestinatie
            End Select
        Next

        Dim sqlString As String
        Dim randuriAfectate As Object

        'sterg decont
        If strCodDecont.Contains(",") = True Then
            ' The seed "0" holds no comma, so this branch runs only when at least one Tip 3 row
            ' added a code. Example: no decont pairs gives "0" and the loop is skipped, while one
            ' pair with codDestinatie 70 gives "0, 70".
            For Each tabelClonare As String In ClonareStructuraInBloc.getTabeleClonareDecont(True)
                ' Each listed table is filtered on codDecont, except PrecedentaGrupResursaDecont.
                ' That table has no plain codDecont column, so it is filtered on
                ' codDecontPredecesor.
                sqlString = "   DELETE FROM " & tabelClonare & " WHERE codDecont" & IIf(tabelClonare = "PrecedentaGrupResursaDecont", "Predecesor", "").ToString & " IN(" & strCodDecont & ")"
                randuriAfectate = executeNonQuery(sqlString, cmm)
            Next
        End If


        'sterg Deviz
        If strCodDeviz.Contains(",") = True Then
            For Each tabelClonare As String In ClonareStructuraInBloc.getTabeleClonareDeviz(True)
                ' Same rule for deviz tables: PrecedentaGrupResursa is filtered on
                ' codDevizPredecesor, and every other table on codDeviz.
                sqlString = "   DELETE FROM " & tabelClonare & " WHERE codDeviz" & IIf(tabelClonare = "PrecedentaGrupResursa", "Predecesor", "").ToString & " IN(" & strCodDeviz & ")"
                randuriAfectate = executeNonQuery(sqlString, cmm)
            Next
        End If

        'sterg structura
        If strCodStructura.Contains(",") = True Then
            ' Clone Structura rows are deleted after their deviz and decont rows. The pairing
            ' records are removed last, by the Structura.StergereInregistrariEditariStructura call
            ' that follows.
            sqlString = "   DELETE FROM Structura WHERE codStructura IN(" & strCodStructura & ")"
            randuriAfectate = executeNonQuery(sqlString, cmm)
        End If

        'sterg inregistrarile din EditariStructuriEchivalente_Coduri
        Structura.StergereInregistrariEditariStructura(cmm, codInvestitieSursa, codInvestitieClona, tipDuplicare)
    End Sub

End Class
