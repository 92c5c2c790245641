' Clones a set of Structura rows and their Deviz rows in one batch, with every statement running
' on the connection and transaction of the given command, and with old codes mapped to new ones
' through an EchivalenteCoduri table. SetCoduri_dtEchivalente fills each map row's codDestinatie
' from the current top code of Structura, Deviz or Decont plus the row's IncrementCod. The two
' clone functions read those destination codes, so it has to run before them.
' ClonareStructuriInBloc copies Structura and then the tables keyed by codStructura, and returns
' its CASE text for structure codes; ClonareDevizeInBloc takes CASE text of that shape and copies
' each table listed by getTabeleClonareDeviz. Each clone has two paths: the old one renames codes
' with CASE expressions built from the in-memory map, and the other joins to
' EditariStructuriEchivalenteCoduri and EditariStructuri in the database.
Partial Public Class utilListePreturi_2012

    Partial Public Class ClonareStructuraInBloc
        ''' <summary>
        ''' Markers for up to four chosen columns in the column list from
        ''' getColoaneInsertStringTabel; the old-style paths replace each marker with the real
        ''' column name in the INSERT list and with a CASE expression in the SELECT list.
        ''' </summary>
        Public Const StrRepCol_1 As String = "<>Col_1<>"
        Public Const StrRepCol_2 As String = "<>Col_2<>"
        Public Const StrRepCol_3 As String = "<>Col_3<>"
        Public Const StrRepCol_4 As String = "<>Col_4<>"

        ''' <summary>
        ''' Assigns new codes in place on the map rows; the clone functions later read
        ''' codDestinatie, so this must run first. All three code lookups use cmm's connection and
        ''' transaction, so they see rows the same transaction has already written.
        ''' </summary>
        Private Shared Sub SetCoduri_dtEchivalente(ByRef cmm As SqlClient.SqlCommand, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable)
            ' The value bounds are set before getCodMax is called, so the lookup runs with that
            ' range applied.
            Dim GetCodStructura As New clsGetCod("Structura", "codStructura", cmm.Connection, cmm.Transaction)
            With GetCodStructura
                .ValoareMinima = 1000000000 'de la 1000,000,000
                .ValoareMaxima = 2000000000 '2000,000,000
            End With
            ' Subtracting one makes IncrementCod a 1-based offset: if getCodMax returns
            ' 1000000005, a row with IncrementCod 1 gets 1000000005 and a row with IncrementCod 3
            ' gets 1000000007.
            Dim codStructuraMax As Int64 = GetCodStructura.getCodMax - 1

            Dim GetCodDeviz As New clsGetCod("Deviz", "codDeviz", cmm.Connection, cmm.Transaction)
            With GetCodDeviz
                .ValoareMinima = 1000000000 'de la 1000,000,000
                .ValoareMaxima = 2000000000 '2000,000,000
            End With
            Dim codDevizMax As Int64 = GetCodDeviz.getCodMax - 1

            Dim GetCodDecont As New clsGetCod("Decont", "codDecont", cmm.Connection, cmm.Transaction)
            With GetCodDecont
                .ValoareMinima = 1000000000 'de la 1000,000,000
                .ValoareMaxima = 2000000000 '2000,000,000
            End With
            Dim codDecontMax As Int64 = GetCodDecont.getCodMax - 1

            Dim dr As dsLista_2012.EchivalenteCoduriRow
            ' Only rows with a positive IncrementCod are renumbered; rows with zero or a negative
            ' value, and rows whose Tip is not 1, 2 or 3, keep whatever codDestinatie they already
            ' had.
            For Each dr In dtEchivalente.Select(dtEchivalente.IncrementCodColumn.ColumnName & " > 0")
                Select Case dr.Tip
                    Case 1
                        dr.codDestinatie = codStructuraMax + dr.IncrementCod
                    Case 2
                        dr.codDestinatie = codDevizMax + dr.IncrementCod
                    Case 3
                        dr.codDestinatie = codDecontMax + dr.IncrementCod
                End Select
            Next

        End Sub

        ''' <summary>
        ''' Copies the structures mapped in dtEchivalente and then the rows that hang off them, and
        ''' returns the CASE codStructura text, or an empty string if no row qualified, in which
        ''' case nothing is written. functiaVeche chooses between renaming through the in-memory map
        ''' and renaming through the map stored in the database for the edit identified by
        ''' codStructura, codStructuraClona and tipDuplicare.
        ''' </summary>
        Private Shared Function ClonareStructuriInBloc(ByRef cmm As SqlClient.SqlCommand, ByVal codParinte As Int64, ByVal codStructura As Int64, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByVal tipDuplicare As Structura.enum_TipDuplicare, ByVal numeUtilizator As String, ByVal codStructuraClona As Int64, ByVal functiaVeche As Boolean) As String
            ' Two CASE expressions are built from the same map rows: one renames a row's own code
            ' and one renames its parent code.
            Dim StrCaseWhen_codStructura As String = "       CASE codStructura"
            Dim StrCaseWhen_codParinte As String = "       CASE codParinte"
            Dim in_codStructuri As String = ""
            ' Takes only structure-type rows (Tip 1) with a positive IncrementCod, the same rows
            ' SetCoduri_dtEchivalente renumbered. For example, rows 10→1000000005 and
            ' 11→1000000006 give "WHEN 10 THEN 1000000005" and "WHEN 11 THEN 1000000006", and the
            ' IN list becomes "10, 11" once the leading ", " is cut off.
            For Each dr As dsLista_2012.EchivalenteCoduriRow In dtEchivalente.Select(dtEchivalente.TipColumn.ColumnName & " = " & 1 & " AND " & dtEchivalente.IncrementCodColumn.ColumnName & " > 0")
                StrCaseWhen_codStructura &= vbCrLf & "           WHEN " & dr.codSursa & " THEN " & dr.codDestinatie
                StrCaseWhen_codParinte &= vbCrLf & "           WHEN " & dr.codSursa & " THEN " & dr.codDestinatie
                in_codStructuri &= ", " & dr.codSursa
            Next
            ' An unmapped code yields NULL here, but the old path only selects rows whose code is
            ' in the IN list, so every copied row matches a WHEN.
            StrCaseWhen_codStructura &= vbCrLf & "           ELSE NULL" & vbCrLf & "       END"
            ' A parent outside the cloned set falls back to codParinte, so the top copied
            ' structures are attached under the given parent. With codParinte 7, a parent of 10
            ' becomes 1000000005 and a parent of 3 becomes 7.
            StrCaseWhen_codParinte &= vbCrLf & "           ELSE " & codParinte & vbCrLf & "       END"
            ' An empty list means no map row qualified, so the IN clauses would be empty; all
            ' inserts are skipped and an empty string is returned.
            If in_codStructuri.Length > 0 Then
                in_codStructuri = in_codStructuri.Substring(2)

                Dim StrSql_ As String
                If functiaVeche Then ' aici se executa umpic diferit pentru ca avem deja definite coduri
                    ' codStructura and codParinte are requested as markers so the SELECT list can
                    ' put the CASE expressions in exactly those positions.
                    Dim StrColoaneInsert As String = getColoaneInsertStringTabel("Structura", "codStructura", "codParinte", "", "", "", "", "", "")
                    StrSql_ = "   INSERT INTO Structura (" & StrColoaneInsert.Replace(ClonareStructuraInBloc.StrRepCol_1, "codStructura").Replace(ClonareStructuraInBloc.StrRepCol_2, "codParinte") & ") " & vbCrLf & _
                        "   SELECT " & StrColoaneInsert.Replace(ClonareStructuraInBloc.StrRepCol_1, vbCrLf & StrCaseWhen_codStructura & " AS codStructura").Replace(ClonareStructuraInBloc.StrRepCol_2, vbCrLf & StrCaseWhen_codParinte & " AS codParinte") & vbCrLf & _
                        "   FROM  Structura " & vbCrLf & _
                        "   WHERE codStructura IN(" & in_codStructuri & ")"
                Else
                    ' In this path codes come from EditariStructuriEchivalenteCoduri, not from
                    ' dtEchivalente, so the map rows must already be stored there under this edit;
                    ' dtEchivalente only supplies the IN list. String.Replace is case-sensitive,
                    ' so the renaming below matches only where the column list spells the names in
                    ' lowercase.
                    Dim StrColoaneInsert As String = getColoaneInsertStringTabel("Structura", "", "", "", "", "", "", "", "")
                    ' The parent code is renamed through a second join to the map table, so a
                    ' structure whose parent has no Tip 1 map row in this edit is not copied by
                    ' this statement.
                    StrSql_ = "   INSERT INTO Structura (" & StrColoaneInsert.Replace(ClonareStructuraInBloc.StrRepCol_1, "codStructura").Replace(ClonareStructuraInBloc.StrRepCol_2, "codParinte") & ") " & vbCrLf & _
                        "   SELECT " & StrColoaneInsert.Replace("codstructura", "ESECCopii.codDestinatie AS codStructura").Replace("codparinte", "ESECParinti.codDestinatie AS codParinte") & vbCrLf & _
                        "FROM         Structura INNER JOIN" & vbCrLf & _
                        "                      EditariStructuriEchivalenteCoduri AS ESECCopii ON Structura.codStructura = ESECCopii.codSursa INNER JOIN" & vbCrLf & _
                        "                      EditariStructuriEchivalenteCoduri AS ESECParinti ON Structura.codParinte = ESECParinti.codSursa INNER JOIN" & vbCrLf & _
                        "                      EditariStructuri ON ESECCopii.codStructura = EditariStructuri.codStructura AND ESECCopii.codStructuraEditare = EditariStructuri.codStructuraEditare AND " & vbCrLf & _
                        "                      ESECParinti.codStructura = EditariStructuri.codStructura AND ESECParinti.codStructuraEditare = EditariStructuri.codStructuraEditare" & vbCrLf & _
                        "WHERE     (Structura.codStructura IN (" & in_codStructuri & ")) AND (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & _
                        codStructuraClona & ") AND " & vbCrLf & "                      (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND ESECCopii.Tip = " & 1 & " AND ESECParinti.Tip = " & 1
                End If
                ' Structura is inserted before the other tables, so the new structure codes
                ' already exist when the child rows that point at them are written.
                utilDB.executeNonQuery(StrSql_, cmm)

                If functiaVeche Then
                    ' Same two-path scheme for ProprietatiInvestitiePM, with only codStructura
                    ' renamed.
                    Dim StrColoaneInsert As String = getColoaneInsertStringTabel("ProprietatiInvestitiePM", "codStructura", "", "", "", "", "", "", "")
                    StrSql_ = "   INSERT INTO ProprietatiInvestitiePM (" & StrColoaneInsert.Replace(ClonareStructuraInBloc.StrRepCol_1, "codStructura") & ") " & vbCrLf & _
                        "   SELECT " & StrColoaneInsert.Replace(ClonareStructuraInBloc.StrRepCol_1, vbCrLf & StrCaseWhen_codStructura & " AS codStructura") & vbCrLf & _
                        "   FROM  ProprietatiInvestitiePM " & vbCrLf & _
                        "   WHERE codStructura IN(" & in_codStructuri & ")"
                Else
                    ' The joins tie each source row to its map row through codSursa and limit it
                    ' to this edit's EditariStructuri row, so rows are copied only for structures
                    ' mapped in this edit.
                    Dim StrColoaneInsert As String = getColoaneInsertStringTabel("ProprietatiInvestitiePM", "", "", "", "", "", "", "", "")
                    StrSql_ = "INSERT INTO ProprietatiInvestitiePM (" & StrColoaneInsert & ") " & vbCrLf & _
                        "   SELECT " & StrColoaneInsert.Replace("codstructura", "ESEC.codDestinatie AS codStructura") & vbCrLf & _
                        "FROM         ProprietatiInvestitiePM INNER JOIN" & vbCrLf & _
                        "                      EditariStructuri INNER JOIN" & vbCrLf & _
                        "                      EditariStructuriEchivalenteCoduri AS ESEC ON EditariStructuri.codStructura = ESEC.codStructura AND " & vbCrLf & "                      EditariStructuri.codStructuraEditare = ESEC.codStructuraEditare ON ProprietatiInvestitiePM.codStructura = ESEC.codSursa" & vbCrLf & _
                        "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraClona & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND " & vbCrLf & "                      (ProprietatiInvestitiePM.codStructura IN (" & in_codStructuri & ")) AND ESEC.Tip = " & 1
                End If
                utilDB.executeNonQuery(StrSql_, cmm)

                If functiaVeche Then
                    ' ZileSpeciale rows follow the same pattern: the old path renames with CASE,
                    ' and the other path renames through the stored map.
                    Dim StrColoaneInsert As String = getColoaneInsertStringTabel("ZileSpeciale", "codStructura", "", "", "", "", "", "", "")
                    StrSql_ = "   INSERT INTO ZileSpeciale (" & StrColoaneInsert.Replace(ClonareStructuraInBloc.StrRepCol_1, "codStructura") & ") " & vbCrLf & _
                        "   SELECT " & StrColoaneInsert.Replace(ClonareStructuraInBloc.StrRepCol_1, vbCrLf & StrCaseWhen_codStructura & " AS codStructura") & vbCrLf & _
                        "   FROM  ZileSpeciale " & vbCrLf & _
                        "   WHERE codStructura IN(" & in_codStructuri & ")"
                Else
                    ' The join order differs from the ProprietatiInvestitiePM statement, but the
                    ' filter is the same: this edit, Tip 1, and a source code in the IN list.
                    Dim StrColoaneInsert As String = getColoaneInsertStringTabel("ZileSpeciale", "", "", "", "", "", "", "", "")
                    StrSql_ = "INSERT INTO ZileSpeciale (" & StrColoaneInsert & ") " & vbCrLf & _
                        "SELECT " & StrColoaneInsert.Replace("codstructura", "ESEC.codDestinatie AS codStructura") & vbCrLf & _
                        "FROM         EditariStructuri INNER JOIN" & vbCrLf & _
                        "                      EditariStructuriEchivalenteCoduri AS ESEC ON EditariStructuri.codStructura = ESEC.codStructura AND " & vbCrLf & "                      EditariStructuri.codStructuraEditare = ESEC.codStructuraEditare INNER JOIN" & vbCrLf & _
                        "                      ZileSpeciale ON ESEC.codSursa = ZileSpeciale.codStructura" & vbCrLf & _
                        "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraClona & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND " & vbCrLf & _
                        "                      (ZileSpeciale.codStructura IN (" & in_codStructuri & ")) AND ESEC.Tip = " & 1
                End If
                ' Only codStructura is renamed; all other columns are copied unchanged.
                utilDB.executeNonQuery(StrSql_, cmm)

                'Alocare 
                Dim StrColoaneInsertEmployee As String = getColoaneInsertStringTabel("Alocare", "", "", "", "", "", "", "", "")
                ' Alocare has no old-style branch, so it always renames through the stored map,
                ' even when functiaVeche is set.
                StrSql_ = "INSERT INTO Alocare" & vbCrLf & _
                    "                      (" & StrColoaneInsertEmployee & ")" & vbCrLf & _
                    "SELECT     " & StrColoaneInsertEmployee.Replace("codstructura", "ESEC.codDestinatie AS codStructura") & vbCrLf & _
                    "FROM         EditariStructuriEchivalenteCoduri AS ESEC INNER JOIN" & vbCrLf & _
                    "                      EditariStructuri AS ES ON ESEC.codStructura = ES.codStructura AND ESEC.codStructuraEditare = ES.codStructuraEditare INNER JOIN" & vbCrLf & _
                    "                      Alocare AS A ON ESEC.codSursa = A.codStructura" & vbCrLf & _
                    "WHERE     (ES.codStructura = " & codStructura & ") AND (ES.codStructuraEditare = " & codStructuraClona & ") AND (ES.TipDuplicare = " & tipDuplicare & ") AND (A.codStructura IN (" & in_codStructuri & ")) AND " & vbCrLf & _
                    "                      (ESEC.Tip = " & tipCodDuplicat.Structura & ")"
                Dim execNonQuery As Object = utilDB.executeNonQuery(StrSql_, cmm)

                ' File links are copied only for PM duplicates; for any other tipDuplicare,
                ' Link_Structura_Fisier rows are not cloned.
                If tipDuplicare = Structura.enum_TipDuplicare.PM Then
                    Dim StrColoaneInsert As String = getColoaneInsertStringTabel("Link_Structura_Fisier", "", "", "", "", "", "", "", "")
                    StrSql_ = "INSERT INTO Link_Structura_Fisier (" & StrColoaneInsert & ") " & vbCrLf & _
                        "   SELECT " & StrColoaneInsert.Replace("codstructura", "ESEC.codDestinatie AS codStructura") & vbCrLf & _
                        "FROM         Link_Structura_Fisier INNER JOIN" & vbCrLf & _
                        "                      EditariStructuri INNER JOIN" & vbCrLf & _
                        "                      EditariStructuriEchivalenteCoduri AS ESEC ON EditariStructuri.codStructura = ESEC.codStructura AND " & vbCrLf & "                      EditariStructuri.codStructuraEditare = ESEC.codStructuraEditare ON Link_Structura_Fisier.codStructura = ESEC.codSursa" & vbCrLf & _
                        "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraClona & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND " & vbCrLf & "                      (Link_Structura_Fisier.codStructura IN (" & in_codStructuri & ")) AND ESEC.Tip = " & 1
                    execNonQuery = utilDB.executeNonQuery(StrSql_, cmm)
                End If

                ' The CASE text is returned as it stands, in the shape ClonareDevizeInBloc takes
                ' as CaseWhen_codStructura, so Deviz rows can be moved to the new structure codes.
                Return StrCaseWhen_codStructura
            End If
            Return ""
        End Function


        ''' <summary>
        ''' Copies every table named by getTabeleClonareDeviz(False) for the Deviz codes in the map,
        ''' renaming codDeviz and, where present, codStructura and the precedence codes. Returns the
        ''' CASE codDeviz text, or an empty string when no Deviz row is mapped, in which case
        ''' nothing is written.
        ''' </summary>
        Private Shared Function ClonareDevizeInBloc(ByRef cmm As SqlClient.SqlCommand, ByVal CaseWhen_codStructura As String, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByVal tipDuplicare As Structura.enum_TipDuplicare, ByVal codStructura As Long, ByVal codStructuraClona As Int64, ByVal functiaVeche As Boolean) As String

            Dim StrCaseWhen_codDeviz As String = "       CASE codDeviz"
            Dim in_codDeviz As String = ""
            ' Unlike the structure clone, this takes every Deviz-type row, whatever its
            ' IncrementCod.
            For Each dr As dsLista_2012.EchivalenteCoduriRow In dtEchivalente.Select(dtEchivalente.TipColumn.ColumnName & " = " & tipCodDuplicat.Deviz)
                StrCaseWhen_codDeviz &= vbCrLf & "           WHEN " & dr.codSursa & " THEN " & dr.codDestinatie
                in_codDeviz &= ", " & dr.codSursa
            Next
            ' ELSE NULL means a precedence code outside the map becomes NULL in the old path.
            StrCaseWhen_codDeviz &= vbCrLf & "           ELSE NULL" & vbCrLf & "       END"

            If in_codDeviz.Length > 0 Then
                in_codDeviz = in_codDeviz.Substring(2)

                Dim StrSql_, StrColoaneInsert As String
                ' Every statement in the loop runs on the same command, one table after another,
                ' in the order the list returns them.
                For Each nume_Tabel As String In getTabeleClonareDeviz(False)
                    If functiaVeche Then
                        ' Markers absent from a table's column list leave the matching Replace
                        ' calls below with nothing to change, so the same statement shape serves
                        ' every table.
                        StrColoaneInsert = getColoaneInsertStringTabel(nume_Tabel, "codStructura", "codDeviz", "codDevizPredecesor", "codDevizSuccesor", "", "", "", "")
                        StrSql_ = "   INSERT INTO " & nume_Tabel & " (" & StrColoaneInsert.Replace(ClonareStructuraInBloc.StrRepCol_1, "codStructura").Replace(ClonareStructuraInBloc.StrRepCol_2, "codDeviz").Replace(ClonareStructuraInBloc.StrRepCol_3, "codDevizPredecesor").Replace(ClonareStructuraInBloc.StrRepCol_4, "codDevizSuccesor") & ") " & vbCrLf & _
                            "   SELECT " & StrColoaneInsert.Replace(ClonareStructuraInBloc.StrRepCol_1, vbCrLf & CaseWhen_codStructura & " AS codStructura").Replace(ClonareStructuraInBloc.StrRepCol_2, vbCrLf & StrCaseWhen_codDeviz & " AS codDeviz").Replace(ClonareStructuraInBloc.StrRepCol_3, vbCrLf & StrCaseWhen_codDeviz.Replace("codDeviz", "codDevizPredecesor") & " AS codDevizPredecesor").Replace(ClonareStructuraInBloc.StrRepCol_4, vbCrLf & StrCaseWhen_codDeviz.Replace("codDeviz", "codDevizSuccesor") & " AS codDevizSuccesor") & vbCrLf & _
                            "   FROM " & nume_Tabel & vbCrLf & _
                            "   WHERE codDeviz" & IIf(nume_Tabel = "PrecedentaGrupResursa", "Predecesor", "").ToString & " IN(" & in_codDeviz & ")"
                    Else
                        ' Each table gets its own join shape below, because each renames a
                        ' different set of code columns.
                        StrColoaneInsert = getColoaneInsertStringTabel(nume_Tabel, "", "", "", "", "", "", "", "")
                        StrSql_ = "   INSERT INTO " & nume_Tabel & " (" & StrColoaneInsert & ") " & vbCrLf
                        Select Case nume_Tabel
                            ' Deviz rows also move to their cloned structure, so a second map join
                            ' on Deviz.codStructura with Tip Structura is required; a Deviz whose
                            ' structure has no map row in this edit is not copied.
                            Case "Deviz"
                                StrSql_ &= "SELECT " & StrColoaneInsert.Replace("coddeviz", "ESECDeviz.codDestinatie AS codDeviz").Replace("codstructura", "ESECStructura.codDestinatie AS codStructura") & vbCrLf & _
                                    "FROM         EditariStructuri INNER JOIN" & vbCrLf & _
                                    "                      EditariStructuriEchivalenteCoduri AS ESECDeviz ON EditariStructuri.codStructura = ESECDeviz.codStructura AND " & vbCrLf & _
                                    "                      EditariStructuri.codStructuraEditare = ESECDeviz.codStructuraEditare INNER JOIN" & vbCrLf & _
                                    "                      Deviz ON ESECDeviz.codSursa = Deviz.codDeviz INNER JOIN" & vbCrLf & _
                                    "                      EditariStructuriEchivalenteCoduri AS ESECStructura ON EditariStructuri.codStructura = ESECStructura.codStructura AND " & vbCrLf & _
                                    "                      EditariStructuri.codStructuraEditare = ESECStructura.codStructuraEditare AND Deviz.codStructura = ESECStructura.codSursa" & vbCrLf & _
                                    "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraClona & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND " & vbCrLf & _
                                    "                      (Deviz.codDeviz IN (" & in_codDeviz & ")) AND (ESECDeviz.Tip = " & tipCodDuplicat.Deviz & ") AND (ESECStructura.Tip = " & tipCodDuplicat.Structura & ")"
                            ' A precedence link is copied only when both its predecessor and its
                            ' successor are mapped in this edit, and both are in the IN list.
                            Case "PrecedentaGrupResursa"
                                StrSql_ &= "SELECT " & StrColoaneInsert.Replace("coddevizpredecesor", "ESECDevizPredecesor.codDestinatie AS coddevizpredecesor").Replace("coddevizsuccesor", "ESECDevizSuccesor.codDestinatie AS coddevizsuccesor") & vbCrLf & _
                                    "FROM         EditariStructuri INNER JOIN" & vbCrLf & _
                                    "                      EditariStructuriEchivalenteCoduri AS ESECDevizPredecesor ON EditariStructuri.codStructura = ESECDevizPredecesor.codStructura AND " & vbCrLf & _
                                    "                      EditariStructuri.codStructuraEditare = ESECDevizPredecesor.codStructuraEditare INNER JOIN" & vbCrLf & _
                                    "                      EditariStructuriEchivalenteCoduri AS ESECDevizSuccesor ON EditariStructuri.codStructura = ESECDevizSuccesor.codStructura AND " & vbCrLf & _
                                    "                      EditariStructuri.codStructuraEditare = ESECDevizSuccesor.codStructuraEditare INNER JOIN" & vbCrLf & _
                                    "                      PrecedentaGrupResursa ON ESECDevizPredecesor.codSursa = PrecedentaGrupResursa.codDevizPredecesor AND " & vbCrLf & _
                                    "                      ESECDevizSuccesor.codSursa = PrecedentaGrupResursa.codDevizSuccesor" & vbCrLf & _
                                    "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraClona & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND " & vbCrLf & _
                                    "                      (ESECDevizPredecesor.Tip = " & tipCodDuplicat.Deviz & ") AND (ESECDevizSuccesor.Tip = " & tipCodDuplicat.Deviz & ") AND (PrecedentaGrupResursa.codDevizPredecesor IN (" & in_codDeviz & ")) " & vbCrLf & _
                                    "                      AND (PrecedentaGrupResursa.codDevizSuccesor IN (" & in_codDeviz & "))"
                            Case Else
                                ' Wrapping the list in ", " on both sides makes each Replace match
                                ' whole column names only. For example, "coddeviz, valoare"
                                ' becomes ", coddeviz, valoare, ", then ", ESECDeviz.codDestinatie
                                ' AS codDeviz, valoare, ". codSursa and Tip are qualified because
                                ' the joined map table has columns of the same names.
                                StrColoaneInsert = (", " & StrColoaneInsert & ", ").Replace(", coddeviz, ", ", ESECDeviz.codDestinatie AS codDeviz, ").Replace(", codsursa, ", ", TabelInteres.codSursa AS codSursa, ").Replace(", tip, ", ", TabelInteres.Tip AS Tip, ")
                                ' Removes the two characters added at each end, leaving
                                ' "ESECDeviz.codDestinatie AS codDeviz, valoare" in the example
                                ' above.
                                StrColoaneInsert = StrColoaneInsert.Substring(2) : StrColoaneInsert = StrColoaneInsert.Substring(0, StrColoaneInsert.Length - 2)
                                StrSql_ &= "SELECT " & StrColoaneInsert & vbCrLf & _
                                    "FROM         EditariStructuri INNER JOIN" & vbCrLf & _
                                    "                      EditariStructuriEchivalenteCoduri AS ESECDeviz ON EditariStructuri.codStructura = ESECDeviz.codStructura AND " & vbCrLf & _
                                    "                      EditariStructuri.codStructuraEditare = ESECDeviz.codStructuraEditare INNER JOIN" & vbCrLf & _
                                    "                      " & nume_Tabel & " AS TabelInteres ON ESECDeviz.codSursa = TabelInteres.codDeviz" & vbCrLf & _
                                    "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraClona & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND (ESECDeviz.Tip = " & tipCodDuplicat.Deviz & ") " & vbCrLf & _
                                    "                      AND (TabelInteres.codDeviz IN (" & in_codDeviz & "))"
                        End Select
                    End If
                    ' Runs inside the loop, so each table is written before the next statement is
                    ' built.
                    Dim execNonQuery As Object = utilDB.executeNonQuery(StrSql_, cmm)
                Next

                ' Returned as it stands so the caller can rename codDeviz in other tables the same
                ' way.
                Return StrCaseWhen_codDeviz
            End If
            Return ""
        End Function

    End Class
End Class
