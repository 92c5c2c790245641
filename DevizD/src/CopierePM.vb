' Copies part of a project tree inside one SQL Server database and transaction: either a structure
' with its substructures, estimates and dependent rows, or one resource group of an estimate.
' Copiaza opens the transaction, reads the foreign keys to get a parent-before-child order of
' tables, and then branches on the source row's TabelSursa. A structure copy first reserves new
' codes and writes a map from old codes to new ones, either into the temporary tables xxxStructura
' and xxxDeviz or into EditariStructuriEchivalenteCoduri. It then runs one INSERT ... SELECT per
' table, in that order, joined to the map. Option Compare Text makes the string Select Case and =
' tests here ignore case.
Option Compare Text

Imports System.Data.SqlClient

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim

''' <summary>
''' Every member is Shared and keeps no state between calls; the SqlCommand is passed along, and all
''' SQL runs through it and its open transaction.
''' </summary>
Public Class CopierePM

    ''' <summary>
    ''' Describes one foreign key as read by getInfoConstrangeri: the constraint name, the child and
    ''' parent table, the update and delete actions as the sys.foreign_keys description text (such
    ''' as NO_ACTION or CASCADE), and the column pairs.
    ''' </summary>
    Private Class Constrangere
        Public NumeConstrangere As String
        Public NumeTabel As String
        Public NumeTabelParinte As String
        Public ActiuneUpdate As String
        Public ActiuneDelete As String
        ''' <summary>
        ''' Keyed by child column name with the referenced parent column as value; a composite key
        ''' adds one entry per column.
        ''' </summary>
        Public ListaColoaneCorespondenta As New Dictionary(Of String, String)
    End Class

    ''' <summary>
    ''' CopiereStructuraInProiect reserves codes from 1,000,000,000 and the other two contexts from
    ''' 50,000,000. CopiereStructuraInProiect and SalvareInvestitieCa map codes through the xxx
    ''' tables, while SalvareInvestitieClona stores its map in EditariStructuriEchivalenteCoduri.
    ''' </summary>
    Public Enum enum_contextCopiere
        CopiereStructuraInProiect
        SalvareInvestitieClona
        SalvareInvestitieCa
    End Enum

    ''' <summary>
    ''' Runs the copy on its own connection and transaction and returns what the command-taking
    ''' overload returns. An exception from the copy still propagates to the caller, after the
    ''' Finally block has run.
    ''' </summary>
    Public Shared Function Copiaza(ByVal drActivitate As dsGantt.TaskRow, ByVal drParinteDestinatie As dsGantt.TaskRow, ByVal contextCopiere As enum_contextCopiere) As Long
        Dim cmm As New SqlCommand
        ' Gives each statement up to 600 seconds, since one INSERT ... SELECT can cover a whole
        ' subtree.
        cmm.CommandTimeout = 600
        cmm.Connection = New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)

        Try
            cmm.Connection.Open()
            cmm.Transaction = cmm.Connection.BeginTransaction()

            Dim iCodDestinatie As Long = Copiaza(drActivitate, drParinteDestinatie, contextCopiere, cmm)
            cmm.Transaction.Commit()
            Return iCodDestinatie

        Finally
            ' Runs on both paths. After a successful Commit the transaction is already finished,
            ' so Rollback throws and the empty Catch swallows it, leaving the commit in place.
            ' After a failure it undoes every partial insert. If BeginTransaction never ran,
            ' Transaction is Nothing and that error is swallowed too.
            Try
                cmm.Transaction.Rollback()
            Catch
            End Try

            Try
                cmm.Connection.Close()
            Catch
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Expects cmm to have an open connection and an active transaction, because every later query
    ''' and table drop uses them. For "S" it returns the code from CopiereStructuri. For "GR", for
    ''' "GRD" and for any other TabelSursa it returns 0, and only "GR" copies anything in those
    ''' cases.
    ''' </summary>
    Public Shared Function Copiaza(ByVal drActivitate As dsGantt.TaskRow, ByVal drParinteDestinatie As dsGantt.TaskRow, ByVal contextCopiere As enum_contextCopiere, ByVal cmm As SqlCommand) As Long
        Dim dtRelatii As New DataTable
        ' getOrdineTabele fills dtRelatii ByRef with one row per foreign key column, which the
        ' copy routines search later to find the column that links each table to Deviz, Structura
        ' and others.
        Dim listaTabele As List(Of String) = getOrdineTabele(dtRelatii, cmm)
        Select Case drActivitate.TabelSursa
            Case "S" 'Sursa este structura
                ' The copy becomes a child of the destination row's structure, and all codes in
                ' the source subtree are renumbered.
                Return CopiereStructuri(drActivitate.codStructura, drParinteDestinatie.codStructura, contextCopiere, listaTabele, dtRelatii, cmm)
            Case "GR" 'Sursa este grup de resurse
                ' The source row's Pozitie identifies the group inside its estimate, and the
                ' destination row's codDeviz is the estimate that receives it.
                CopiereGrupuriResurse(drActivitate.codDeviz, drActivitate.Pozitie, drParinteDestinatie.codDeviz, listaTabele, dtRelatii, cmm)
            Case "GRD"
                MessageBox.Show("Neimplementat pentru decontare!" & vbNewLine & Environment.StackTrace, "Neimplementat", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return 0
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Builds the table order by a depth-first walk over foreign key edges that starts at
    ''' Structura. dtTabele has one row per distinct child-parent pair, with a Tratat flag that
    ''' starts false. A table is listed only when reached through an edge while none of its other
    ''' parent edges is still untreated. Tables never reached this way are left out of the result,
    ''' and the copy routines then ignore them.
    ''' </summary>
    Private Shared Function getOrdineTabele(ByRef dtRelatii As DataTable, ByVal cmm As SqlCommand) As List(Of String)
        Dim lista As New List(Of String)

        Dim sql As String = _
                "SELECT     OBJECT_NAME(f.parent_object_id) AS NumeTabel, OBJECT_NAME(f.referenced_object_id) AS NumeParinte, CAST(0 AS Bit) as Tratat" & vbNewLine & _
                "FROM         sys.foreign_keys AS f INNER JOIN" & vbNewLine & _
                "                      sys.foreign_key_columns AS fc ON f.object_id = fc.constraint_object_id" & vbNewLine & _
                "GROUP BY OBJECT_NAME(f.parent_object_id), OBJECT_NAME(f.referenced_object_id)" & vbNewLine & _
                "ORDER BY NumeParinte, NumeTabel"
        Dim dtTabele As New DataTable
        utilDB.FillDataTable(sql, dtTabele, cmm)

        ' Pre-marking the edges from these three parents keeps those parents from blocking their
        ' child tables, since the walk never places them.
        For Each dr As DataRow In dtTabele.Select("NumeParinte IN ('ConfiguratiiColoane', 'Fisier', 'OptiuniRap')")
            dr("Tratat") = True
        Next

        sql = _
            "SELECT     OBJECT_NAME(f.parent_object_id) AS NumeTabel, COL_NAME(fc.parent_object_id, fc.parent_column_id) AS NumeColoana, OBJECT_NAME(f.referenced_object_id) " & vbNewLine & _
            "                      AS NumeParinte, COL_NAME(fc.referenced_object_id, fc.referenced_column_id) AS NumeColoanaParinte, CAST(0 AS Bit) as Tratat" & vbNewLine & _
            "FROM         sys.foreign_keys AS f INNER JOIN" & vbNewLine & _
            "                      sys.foreign_key_columns AS fc ON f.object_id = fc.constraint_object_id" & vbNewLine & _
            "ORDER BY NumeParinte, NumeTabel"
        ' Unlike dtTabele, this result keeps one row per column, so a table with two keys to the
        ' same parent gives two rows.
        utilDB.FillDataTable(sql, dtRelatii, cmm)

        'Trateaza structura
        Dim drStruct As DataRow = dtTabele.Select("NumeTabel = 'Structura' AND NumeParinte = 'Utilizatori'")(0)
        ' Seeding the walk with the Structura to Utilizatori edge makes Structura the first listed
        ' table. The Select(...)(0) just above throws IndexOutOfRangeException if that foreign key
        ' does not exist.
        TrateazaRand(drStruct, dtTabele, lista)

        Return lista
    End Function

    ''' <summary>
    ''' Tries to place every table that has a foreign key to numeTabelParinte. Each of those calls
    ''' can recurse into that table's own children.
    ''' </summary>
    Private Shared Sub getCopii(ByVal numeTabelParinte As String, ByVal dtTabele As DataTable, ByRef lista As List(Of String))
        For Each dr As DataRow In dtTabele.Select("NumeParinte = '" & numeTabelParinte & "'")
            TrateazaRand(dr, dtTabele, lista)
        Next
    End Sub

    ''' <summary>
    ''' Here dtRelatii is the pair table passed in, not the per-column table of the same name
    ''' elsewhere. The edge dr, from child to parent, is skipped while the child has any untreated
    ''' edge to another parent. For example, a table keyed to both Structura and Deviz is not placed
    ''' when reached from Deviz if its Structura edge is still untreated. It can be placed when
    ''' reached again after that edge has been marked.
    ''' </summary>
    Private Shared Sub TrateazaRand(ByVal dr As DataRow, ByVal dtTabele As DataTable, ByRef lista As List(Of String))
        Dim dtRelatii As DataTable = dtTabele
        Dim drPredecesori() As DataRow = dtRelatii.Select("NumeTabel = '" & dr("NumeTabel").ToString & "' AND NumeParinte <> '" & dr("NumeParinte").ToString & "' AND NOT Tratat")

        If drPredecesori.Length = 0 Then
            Dim numeTabel As String = dr("NumeTabel").ToString
            ' A table recurses into its children only when it is newly added, so each table is
            ' expanded at most once and cycles cannot loop forever.
            If Not lista.Contains(numeTabel) Then
                lista.Add(numeTabel)

                ' Marks every edge leaving this parent, not just the one followed. Siblings
                ' reached later are then not blocked by their edge to this parent.
                For Each d As DataRow In dtTabele.Select("NumeParinte = '" & dr("NumeParinte").ToString & "'")
                    d("Tratat") = True
                Next
                getCopii(dr("NumeTabel").ToString, dtTabele, lista)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads every foreign key with its referential actions, then every key column, and links the
    ''' two by the constraint's object_id. The result is one Constrangere per constraint, with as
    ''' many column pairs as the key has.
    ''' </summary>
    Private Shared Function getInfoConstrangeri(ByVal cmm As SqlCommand) As List(Of Constrangere)
        Dim lista As New List(Of Constrangere)

        Dim sql As String = "SELECT     object_id, name AS NumeConstrangere, OBJECT_NAME(parent_object_id) AS NumeTabel, OBJECT_NAME(referenced_object_id) AS NumeParinte, " & vbNewLine & _
                      "                      update_referential_action_desc, delete_referential_action_desc" & vbNewLine & _
                      "FROM         sys.foreign_keys"
        Dim dtConstrangeriRezultat As New DataTable
        utilDB.FillDataTable(sql, dtConstrangeriRezultat, cmm)


        sql = "select constraint_object_id, " & vbNewLine & _
        "	COL_NAME(sys.foreign_key_columns.parent_object_id, sys.foreign_key_columns.parent_column_id) AS NumeColoana, " & vbNewLine & _
        "	COL_NAME(sys.foreign_key_columns.referenced_object_id, sys.foreign_key_columns.referenced_column_id) AS NumeColoanaParinte" & vbNewLine & _
        "	 from sys.foreign_key_columns"
        Dim dtCheiStrainCompozite As New DataTable
        utilDB.FillDataTable(sql, dtCheiStrainCompozite, cmm)

        Dim constrangere As Constrangere

        For Each drCnst As DataRow In dtConstrangeriRezultat.Select
            constrangere = New Constrangere
            constrangere.NumeConstrangere = drCnst("NumeConstrangere").ToString
            constrangere.NumeTabel = drCnst("NumeTabel").ToString
            constrangere.NumeTabelParinte = drCnst("NumeParinte").ToString
            constrangere.ActiuneUpdate = drCnst("update_referential_action_desc").ToString
            constrangere.ActiuneDelete = drCnst("delete_referential_action_desc").ToString

            ' The id is a number, so the filter needs no quoting.
            Dim drs = dtCheiStrainCompozite.Select("constraint_object_id = " & drCnst("object_id").ToString)
            For Each dr As DataRow In drs
                constrangere.ListaColoaneCorespondenta.Add(dr("NumeColoana").ToString, dr("NumeColoanaParinte").ToString)
            Next

            lista.Add(constrangere)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Copies the subtree rooted at codStructuraSursaCopiere under codStructuraParinteDestinatie in
    ''' four steps. It collects the source structure and estimate codes, reserves new code ranges,
    ''' and writes old-to-new code maps. It then inserts one set of rows per table in listaTabele
    ''' order, so parents exist before their children. Finally it drops the temporary tables and
    ''' retires the clone map rows.
    ''' </summary>
    Private Shared Function CopiereStructuri(ByVal codStructuraSursaCopiere As Long, ByVal codStructuraParinteDestinatie As Long, ByVal contextCopiere As enum_contextCopiere, _
                                             ByVal listaTabele As List(Of String), ByRef dtRelatii As DataTable, ByRef cmm As SqlCommand) As Long
        Dim listaCoduriDeviz As String
        ' The source code comes first and the substructure text from getCoduriSubStructuri is
        ' appended directly. That text must begin with its own separator, or be empty, for the IN
        ' (...) lists below to parse.
        Dim listaCoduriStructura As String = CStr(codStructuraSursaCopiere) & UtilInv.getCoduriSubStructuri(CStr(codStructuraSursaCopiere), cmm, True, False, "")
        listaCoduriDeviz = UtilInv.getCoduriDeviz(listaCoduriStructura, cmm)

        Dim sqls As String
        Dim nR As Integer
        Dim pozitieStructuraDestinatie As Long

        'Determina baza de increment pentru coduri
        Dim valMin As Long
        Dim valMax As Long
        ' The in-project copy uses the range 1,000,000,000 to 2,000,000,000. The other contexts
        ' use 50,000,000 to 100,000,000. The same bounds are applied to both Structura and Deviz
        ' codes.
        Select Case contextCopiere
            Case enum_contextCopiere.CopiereStructuraInProiect
                valMin = 1000000000
                valMax = 2 * valMin
            Case Else
                valMin = 50000000
                valMax = 2 * valMin
        End Select

        'Alegere coduri structuri
        Dim oCodGenerator As New clsGetCod("Structura", "codStructura", cmm)
        oCodGenerator.ValoareMinima = valMin
        oCodGenerator.ValoareMaxima = valMax
        ' New codes are codStructuraDebut + row_number(), so the first copied structure gets
        ' exactly the value of getCodMax and each following one gets 1 more. For example, if
        ' getCodMax returns 1000000005, three structures get 1000000005, 1000000006 and
        ' 1000000007.
        Dim codStructuraDebut As Long = oCodGenerator.getCodMax - 1
        ' Written as codStructuraEditare into every map row of this run, and used again in the
        ' final UPDATE to pick out those rows.
        Dim codValoareInvestitieEditare As Long = UtilInv.getCoduriInvestitiiDinSubstructura(codStructuraSursaCopiere.ToString, cmm)
        ' This value, computed from the destination parent with codStructuraDebut + 1 (the first
        ' new code) as getLongValue's second argument, is the codStructura of the map rows and the
        ' function's return value.
        Dim codStructuraParentDest As Long = getLongValue(UtilInv.getCoduriInvestitiiDinSubstructura(codStructuraParinteDestinatie.ToString, cmm), codStructuraDebut + 1)
        ' Numbering follows ascending source code, whatever ORDER BY the outer query uses. For
        ' example, sources 40, 7 and 12 get debut + 2, debut + 1 and debut + 3.
        Dim SqlstructuraCodNou As String = codStructuraDebut & " + row_number() over(order by Structura.codStructura asc)"

        Select Case contextCopiere
            Case enum_contextCopiere.CopiereStructuraInProiect, enum_contextCopiere.SalvareInvestitieCa
                ' SELECT INTO fails if its target table already exists, so xxxStructura and
                ' xxxDeviz left over from an earlier run are dropped first.
                incearcaStergereTabeleTemporare(cmm)
                sqls = "SELECT     codStructura AS codSursa, " & SqlstructuraCodNou & " AS codDestinatie" & vbNewLine & _
                "INTO            xxxStructura" & vbNewLine & _
                "FROM         Structura" & vbNewLine & _
                "WHERE      Structura.codStructura IN (" & listaCoduriStructura & ")" & vbNewLine & _
                "ORDER BY Nivel, codSursa"
                nR = executeNonQuery(sqls, cmm)
            Case Else
                ' The clone context keeps its code map in EditariStructuriEchivalenteCoduri with
                ' Tip 1, reversed: codSursa holds the new code and codDestinatie the existing one.
                ' getExpresieTabelXXX swaps them back. A source code gets a mapping only when no
                ' mapping row of its Tip points at it (an estimate's clone may have the same code).
                ' That join does not filter on codStructura or codStructuraEditare.
                sqls = "INSERT INTO EditariStructuriEchivalenteCoduri" & vbNewLine & _
                      "                      (codStructura, codStructuraEditare, Tip, codSursa, codDestinatie, IncrementCod)" & vbNewLine & _
                    "SELECT     " & codStructuraParentDest & " AS codStructura, " & codValoareInvestitieEditare & " AS codStructuraEditare, " & 1 & " AS Tip, " & _
                      SqlstructuraCodNou & " AS codSursa, Structura.codStructura AS codDestinatie, 0 AS IncrementCod" & vbNewLine & _
                    "FROM         EditariStructuriEchivalenteCoduri AS EditariStructuriEchivalenteCoduri_1 RIGHT OUTER JOIN" & vbNewLine & _
                    "                      Structura ON EditariStructuriEchivalenteCoduri_1.codDestinatie = Structura.codStructura AND EditariStructuriEchivalenteCoduri_1.Tip = " & 1 & vbNewLine & _
                    "WHERE     (Structura.codStructura IN (" & listaCoduriStructura & ")) AND (EditariStructuriEchivalenteCoduri_1.codDestinatie IS NULL)" & vbNewLine & _
                    "ORDER BY Structura.codStructura"
                nR = executeNonQuery(sqls, cmm)
        End Select

        'Alegere coduri devizuri
        oCodGenerator = New clsGetCod("Deviz", "codDeviz", cmm)
        oCodGenerator.ValoareMinima = valMin
        oCodGenerator.ValoareMaxima = valMax
        Dim codDevizDebut As Long = oCodGenerator.getCodMax - 1
        Dim SqlDevizCodNou As String = codDevizDebut & " + row_number() over(order by Deviz.codDeviz asc)"
        Select Case contextCopiere
            Case enum_contextCopiere.CopiereStructuraInProiect, enum_contextCopiere.SalvareInvestitieCa
                sqls = "SELECT     codDeviz AS codSursa, " & SqlDevizCodNou & " AS codDestinatie" & vbNewLine & _
                "INTO            xxxDeviz" & vbNewLine & _
                "FROM         Deviz" & vbNewLine & _
                "WHERE      Deviz.codDeviz IN (" & listaCoduriDeviz & ")" & vbNewLine & _
                "ORDER BY codSursa"
                nR = executeNonQuery(sqls, cmm)
                ' Places the copied root after the existing children of the destination parent, at
                ' the highest child Pozitie plus 1.
                pozitieStructuraDestinatie = getLongValue(utilDB.executeScalar("SELECT MAX(Pozitie) FROM Structura WHERE codParinte = " & codStructuraParinteDestinatie, cmm)) + 1

            Case Else
                sqls = "INSERT INTO EditariStructuriEchivalenteCoduri" & vbNewLine & _
                      "                      (codStructura, codStructuraEditare, Tip, codSursa, codDestinatie, IncrementCod)" & vbNewLine & _
                    "SELECT     " & codStructuraParentDest & " AS codStructura, " & codValoareInvestitieEditare & " AS codStructuraEditare, " & 2 & " AS Tip, " & _
                      SqlDevizCodNou & " AS codSursa, Deviz.codDeviz AS codDestinatie, 0 AS IncrementCod" & vbNewLine & _
                    "FROM         EditariStructuriEchivalenteCoduri AS EditariStructuriEchivalenteCoduri_1 RIGHT OUTER JOIN" & vbNewLine & _
                    "                      Deviz ON EditariStructuriEchivalenteCoduri_1.codDestinatie = Deviz.codDeviz AND EditariStructuriEchivalenteCoduri_1.Tip = " & 2 & vbNewLine & _
                    "WHERE     (EditariStructuriEchivalenteCoduri_1.codDestinatie IS NULL) AND (Deviz.codDeviz IN (" & listaCoduriDeviz & "))" & vbNewLine & _
                    "ORDER BY Deviz.codDeviz"
                nR = executeNonQuery(sqls, cmm)
                ' In the clone context the root takes the Pozitie of the destination structure
                ' itself, not a position after its children.
                pozitieStructuraDestinatie = getLongValue(utilDB.executeScalar("SELECT Pozitie FROM Structura WHERE codStructura = " & codStructuraParinteDestinatie, cmm))
        End Select


        Dim expresieStructura, expresieDeviz As String
        ' Both forms expose codSursa as the old code and codDestinatie as the new one. The clone
        ' context reads them from getExpresieTabelXXX, which reverses the stored columns, while
        ' the other contexts read the xxx tables directly.
        If contextCopiere = enum_contextCopiere.SalvareInvestitieClona Then
            expresieStructura = getExpresieTabelXXX(codStructuraParentDest, codValoareInvestitieEditare, utilListePreturi_2012.tipCodDuplicat.tipStructura)
            expresieDeviz = getExpresieTabelXXX(codStructuraParentDest, codValoareInvestitieEditare, utilListePreturi_2012.tipCodDuplicat.tipDeviz)
        Else
            expresieStructura = "xxxStructura"
            expresieDeviz = "xxxDeviz"
        End If

        'Fiecare tabel
        For i As Integer = 0 To listaTabele.Count - 1
            Dim numeTabel As String = listaTabele(i)
            Select Case numeTabel
                Case "IstoricEditariDevize", "ComparativInvestitii", "ComparativInvestitiiEchivalenteArticoleDeviz", "ComparativInvestitiiEchivalenteDevize", "ComparativInvestitiiEchivalenteResurse", "ComparativInvestitiiEchivalenteReteta", "ComparativInvestitiiParticularizari", "ComparativInvestitiiRaport", "ComparativInvestitiiStructura", "Link_ComparativInvestitii_ConfiguratiiColoane"
                    'Nu se copiaza
                    sqls = String.Empty

                ' Source rows whose parent is also in the map keep their Pozitie under the
                ' parent's new code. The root's parent is not in the map, so the LEFT JOIN yields
                ' NULL and the root goes under codStructuraParinteDestinatie at
                ' pozitieStructuraDestinatie. For example, when copying 7 with child 12, row 12
                ' gets 7's new code as its parent.
                Case "Structura"
                    'codStructura ; codParinte ; Pozitie
                    Dim expresieColoane As String = "codStructura" & vbNewLine & _
                        ", codParinte" & vbNewLine & _
                        ", Pozitie" & vbNewLine & _
                        ", " & getColoaneTabelInsertSelect("Structura", "", "'codStructura', 'codParinte', 'Pozitie'", cmm)
                    Dim expresieColoaneInsertSelect As String = getColoaneTabelInsertSelect("Structura", "S", "'codStructura', 'codParinte', 'Pozitie'", cmm)
                    sqls = "INSERT INTO Structura" & vbNewLine & _
                                          "                      (" & expresieColoane & ")" & vbNewLine & _
                                    "SELECT     qStructura.codDestinatie AS codStructura" & vbNewLine & _
                                    ", ISNULL(qStructuraParinte.codDestinatie, " & codStructuraParinteDestinatie & ") AS codParinte" & vbNewLine & _
                                    ", CASE WHEN qStructuraParinte.codDestinatie IS NULL THEN " & pozitieStructuraDestinatie & " ELSE S.Pozitie END AS Pozitie" & vbNewLine & _
                                    ", " & expresieColoaneInsertSelect & vbNewLine & _
                                    "FROM         Structura AS S INNER JOIN" & vbNewLine & _
                    "                      " & expresieStructura & " AS qStructura ON S.codStructura = qStructura.codSursa LEFT JOIN" & vbNewLine & _
                    "                      " & expresieStructura & " AS qStructuraParinte ON S.codParinte = qStructuraParinte.codSursa"
                ' Both joins are INNER, so an estimate is copied only when both its code and its
                ' structure appear in the maps.
                Case "Deviz"
                    'codDeviz ; codStructura
                    Dim expresieColoane As String = "codDeviz" & vbNewLine & _
                        ", codStructura" & vbNewLine & _
                        ", " & getColoaneTabelInsertSelect("Deviz", "", "'codDeviz', 'codStructura'", cmm)
                    Dim expresieColoaneInsertSelect As String = getColoaneTabelInsertSelect("Deviz", "D", "'codDeviz', 'codStructura'", cmm)
                    sqls = "INSERT INTO Deviz" & vbNewLine & _
                                          "                      (" & expresieColoane & ")" & vbNewLine & _
                                    "SELECT     qDeviz.codDestinatie AS codDeviz" & vbNewLine & _
                                    ", qStructura.codDestinatie AS codStructura" & vbNewLine & _
                                    ", " & expresieColoaneInsertSelect & vbNewLine & _
                                    "FROM         Deviz AS D INNER JOIN" & vbNewLine & _
                    "                      " & expresieDeviz & " AS qDeviz ON D.codDeviz = qDeviz.codSursa INNER JOIN" & vbNewLine & _
                    "                      " & expresieStructura & " AS qStructura ON D.codStructura = qStructura.codSursa"
                Case "Decont"
                    'Nota: Nu se copiaza deloc
                    sqls = String.Empty
                ' A precedence link is copied only when both its predecessor and its successor
                ' estimates are in the map. Links to estimates outside the copied subtree are
                ' dropped.
                Case "PrecedentaGrupResursa"
                    Dim expresieColoane As String = "codDevizPredecesor" & vbNewLine & _
                        ", codDevizSuccesor" & vbNewLine & _
                        ", " & getColoaneTabelInsertSelect("PrecedentaGrupResursa", "", "'codDevizPredecesor', 'codDevizSuccesor'", cmm)
                    Dim expresieColoaneInsertSelect As String = getColoaneTabelInsertSelect("PrecedentaGrupResursa", "T", "'codDevizPredecesor', 'codDevizSuccesor'", cmm)
                    sqls = "INSERT INTO PrecedentaGrupResursa" & vbNewLine & _
                                          "                      (" & expresieColoane & ")" & vbNewLine & _
                                    "SELECT     qDevizPredecesor.codDestinatie AS codDevizPredecesor" & vbNewLine & _
                                    ", qDevizSuccesor.codDestinatie AS codDevizSuccesor" & vbNewLine & _
                                    ", " & expresieColoaneInsertSelect & vbNewLine & _
                                    "FROM         PrecedentaGrupResursa AS T INNER JOIN" & vbNewLine & _
                    "                      " & expresieDeviz & " AS qDevizPredecesor ON T.codDevizPredecesor = qDevizPredecesor.codSursa INNER JOIN" & vbNewLine & _
                    "                      " & expresieDeviz & " AS qDevizSuccesor ON T.codDevizSuccesor = qDevizSuccesor.codSursa"
                Case "PrecedentaGrupResursaDecont"
                    sqls = String.Empty
                Case Else
                    ' ToLower is needed because String.Contains compares case-sensitively, which
                    ' Option Compare Text does not change.
                    If numeTabel.ToLower.Contains("decont") OrElse numeTabel.ToLower.Contains("editari") Then
                        'Nota: Nu se copiaza deloc
                        sqls = String.Empty
                    Else
                        Dim whereNumeTabel As String = "NumeTabel = '" & numeTabel & "'"

                        ' The branches test the referenced parent column in this order: codDecont,
                        ' codDeviz, codStructura, codSablonDevizGeneral, codDevizGeneral,
                        ' codComparativ. The first match decides what happens to the table.
                        Dim drs As DataRow() = dtRelatii.Select(whereNumeTabel & " AND NumeColoanaParinte = 'codDecont'")
                        If drs.Length > 0 Then
                            ' Re-inserts every row of the table whose codDecont exists in Decont,
                            ' with all columns unchanged and no code mapping.
                            sqls = "INSERT INTO " & numeTabel & vbNewLine & _
                                    "SELECT     T.*" & vbNewLine & _
                                    "FROM         " & numeTabel & " AS T INNER JOIN" & vbNewLine & _
                                    "                      Decont AS D ON T.codDecont = D.codDecont"
                        Else
                            drs = dtRelatii.Select(whereNumeTabel & " AND NumeColoanaParinte IN ('codDeviz')")
                            If drs.Length > 0 Then
                                ' Only the first foreign key column found, drs(0), is remapped.
                                ' Every other column is copied with its source value.
                                Dim campuri As String = "" & drs(0)("NumeColoana").ToString & vbNewLine & _
                                              ", " & getColoaneTabelInsertSelect(numeTabel, "", "'" & drs(0)("NumeColoana").ToString & "'", cmm)
                                Dim expresieColoaneInsertSELECT As String = _
                                    getColoaneTabelInsertSelect(numeTabel, "T", "'" & drs(0)("NumeColoana").ToString & "'", cmm)
                                sqls = "INSERT INTO " & numeTabel & vbNewLine & _
                                              "                      (" & campuri & ")" & vbNewLine & _
                                        "SELECT     qDeviz.codDestinatie AS " & drs(0)("NumeColoana").ToString & vbNewLine & _
                                        ", " & expresieColoaneInsertSELECT & vbNewLine & _
                                        "FROM         " & numeTabel & " AS T INNER JOIN" & vbNewLine & _
                                        "                      " & expresieDeviz & " AS qDeviz ON T." & drs(0)("NumeColoana").ToString & " = qDeviz.codSursa"
                            Else
                                drs = dtRelatii.Select(whereNumeTabel & " AND NumeColoanaParinte = 'codStructura'")
                                If drs.Length > 0 Then
                                    Dim campuri As String = "" & drs(0)("NumeColoana").ToString & vbNewLine & _
                                                  ", " & getColoaneTabelInsertSelect(numeTabel, "", "'" & drs(0)("NumeColoana").ToString & "'", cmm)
                                    Dim expresieColoaneInsertSELECT As String = _
                                        getColoaneTabelInsertSelect(numeTabel, "T", "'" & drs(0)("NumeColoana").ToString & "'", cmm)
                                    sqls = "INSERT INTO " & numeTabel & vbNewLine & _
                                                  "                      (" & campuri & ")" & vbNewLine & _
                                            "SELECT     qStructura.codDestinatie AS " & drs(0)("NumeColoana").ToString & vbNewLine & _
                                            ", " & expresieColoaneInsertSELECT & vbNewLine & _
                                            "FROM         " & numeTabel & " AS T INNER JOIN" & vbNewLine & _
                                            "                      " & expresieStructura & " AS qStructura ON T." & drs(0)("NumeColoana").ToString & " = qStructura.codSursa"
                                    ' The extra INNER JOIN copies only the links whose
                                    ' codDosarRaportare exists in DosarRaportare.
                                    If numeTabel = "Link_DosarRaportare_Structura" Then
                                        sqls &= " INNER JOIN" & vbNewLine & _
                                            "DosarRaportare ON T.codDosarRaportare = DosarRaportare.codDosarRaportare"
                                    End If
                                Else
                                    drs = dtRelatii.Select(whereNumeTabel & " AND NumeColoanaParinte = 'codSablonDevizGeneral'")
                                    If drs.Length > 0 Then
                                        'Sablonul de deviz general nu se copiaza aici
                                        sqls = String.Empty
                                    Else
                                        drs = dtRelatii.Select(whereNumeTabel & " AND NumeColoanaParinte = 'codDevizGeneral'")
                                        If drs.Length > 0 Then
                                            'Devizul general nu se copiaza aici
                                            sqls = String.Empty
                                        Else
                                            drs = dtRelatii.Select(whereNumeTabel & " AND NumeColoanaParinte = 'codComparativ'")
                                            ' A table keyed to codComparativ is skipped silently.
                                            ' Any other table that reaches this point shows an
                                            ' error box and is not copied, but the copy goes on.
                                            If drs.Length = 0 Then
                                                'Ceva nu e bine. Trebuie cod sau filtrat mai bine
                                                MessageBox.Show("Tabel neadus: " & numeTabel & ". Cod parinte nu a fost identificat intre cei standard", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            End If
                                            sqls = String.Empty
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
            End Select

            ' An empty sqls marks a table that is deliberately not copied.
            If Not String.IsNullOrEmpty(sqls) Then
                nR = executeNonQuery(sqls, cmm)
            End If
        Next
        ' In the clone context no xxx tables were created, so only the UPDATE matters there. It
        ' sets IncrementCod to -1 on this run's map rows for the destination and edit pair.
        ' getExpresieTabelXXX reads only IncrementCod = 0, so later runs see only their own
        ' mappings.
        incearcaStergereTabeleTemporare(cmm)
        nR = executeNonQuery("UPDATE EditariStructuriEchivalenteCoduri SET IncrementCod = -1 WHERE (codStructura = " & codStructuraParentDest & _
                             ") AND (codStructuraEditare = " & codValoareInvestitieEditare & _
                             ") AND (IncrementCod = 0) AND (codDestinatie <> " & -50000000L & ")", cmm)
        ' This is codStructuraParentDest, not the new code of the copied root structure.
        Return codStructuraParentDest
    End Function

    ''' <summary>
    ''' Returns a parenthesized derived table that swaps the stored columns back, so joins see
    ''' codSursa as the old code and codDestinatie as the new one. Rows are limited to this
    ''' destination and edit pair, to the given Tip, and to IncrementCod = 0, which is only the rows
    ''' not yet retired. The enum value must convert to the Tip written in CopiereStructuri, which
    ''' is 1 for structures and 2 for estimates.
    ''' </summary>
    Private Shared Function getExpresieTabelXXX(ByVal codInvestitieOriginal As Long, ByVal codInvestitieEditare As Long, ByVal tip As utilListePreturi_2012.tipCodDuplicat) As String
        Dim expresieStructura As String = _
        "(" & vbNewLine & _
        "SELECT     codDestinatie AS codSursa, codSursa AS codDestinatie" & vbNewLine & _
        "FROM         EditariStructuriEchivalenteCoduri" & vbNewLine & _
        "WHERE     (codStructura = " & codInvestitieOriginal & ") AND (codStructuraEditare = " & codInvestitieEditare & ") AND (Tip = " & CInt(tip) & _
        ") AND (IncrementCod = 0) AND (codDestinatie <> " & -50000000L & ")" & vbNewLine & _
        ")"
        Return expresieStructura
    End Function

    ''' <summary>
    ''' Passes the command's own connection and transaction, so the drops run inside the copy's
    ''' transaction.
    ''' </summary>
    Private Shared Sub incearcaStergereTabeleTemporare(ByVal cmm As SqlCommand)
        incearcaStergereTabel("xxxStructura", cmm.Connection, cmm.Transaction)
        incearcaStergereTabel("xxxDeviz", cmm.Connection, cmm.Transaction)
    End Sub

    ''' <summary>
    ''' Copies the group at PozitieInDevizSursa of estimate codDevizSursa into estimate
    ''' codDevizDestinatie at the next free position. Each table from Deviz onward in listaTabele
    ''' that links through codDeviz or PozitieInDeviz gets one INSERT ... SELECT. Structure codes
    ''' are not touched.
    ''' </summary>
    Private Shared Sub CopiereGrupuriResurse(ByVal codDevizSursa As Long, ByVal PozitieInDevizSursa As Long, ByVal codDevizDestinatie As Long, _
                                             ByVal listaTabele As List(Of String), ByRef dtRelatii As DataTable, ByRef cmm As SqlCommand)
        'Caut pozitia maxima
        Dim PozitieInDevizDestinatie As Long = getLongValue(utilDB.executeScalar("SELECT MAX(PozitieInDeviz) FROM GrupResursa WHERE codDeviz = " & codDevizDestinatie, cmm)) + 1

        ' Tables listed before Deviz are skipped. If Deviz is absent, IndexOf returns -1 and
        ' listaTabele(-1) throws.
        For i As Integer = listaTabele.IndexOf("Deviz") To listaTabele.Count - 1
            Dim numeTabel As String = listaTabele(i)
            'Trateaza tabel
            Dim nR As Integer
            Dim sqls As String 'Popularea tabelului
            If numeTabel.ToLower.Contains("decont") OrElse numeTabel.ToLower.Contains("editari") Then
                'Nu se copiaza nimic
                sqls = String.Empty
            Else
                Dim whereNumeTabel As String = "NumeTabel = '" & numeTabel & "'"
                Dim drs As DataRow() = dtRelatii.Select(whereNumeTabel & " AND NumeColoanaParinte IN ('codDeviz', 'PozitieInDeviz')")
                If drs.Length > 0 Then
                    Select Case numeTabel
                        Case "Recapitulatie", "Indici", "TransportAutomatDeviz"
                            'Se duplica automat cand se copiaza codul de deviz
                            sqls = String.Empty
                        Case "Resursa"
                            sqls = getSqlsCopiereResurse(cmm, codDevizDestinatie.ToString, codDevizSursa, PozitieInDevizSursa.ToString)
                        Case "PrecedentaGrupResursa"
                            ' Copies every precedence link that touches the source group and moves
                            ' only that endpoint to the destination. For example, if the link runs
                            ' from 10/3 to 10/5 and group 10/3 is copied to estimate 20 at
                            ' position 7, the new link runs from 20/7 to 10/5.
                            Dim expresieColoane As String = "codDevizPredecesor" & vbNewLine & _
                                ", codDevizSuccesor" & vbNewLine & _
                                ", PozitieInDevizPredecesor" & vbNewLine & _
                                ", PozitieInDevizSuccesor" & vbNewLine & _
                                ", " & getColoaneTabelInsertSelect(numeTabel, "", "'codDevizPredecesor', 'codDevizSuccesor', 'PozitieInDevizPredecesor', 'PozitieInDevizSuccesor'", cmm)
                            Dim expresieColoaneInsertSelect As String = _
                                "CASE WHEN codDevizPredecesor = " & codDevizSursa & " AND PozitieInDevizPredecesor = " & PozitieInDevizSursa & " THEN " & codDevizDestinatie & " ELSE T.codDevizPredecesor END AS codDevizPredecesor" & vbNewLine & _
                                ", CASE WHEN codDevizSuccesor = " & codDevizSursa & " AND PozitieInDevizSuccesor = " & PozitieInDevizSursa & " THEN " & codDevizDestinatie & " ELSE T.codDevizSuccesor END AS codDevizSuccesor" & vbNewLine & _
                                ", CASE WHEN codDevizPredecesor = " & codDevizSursa & " AND PozitieInDevizPredecesor = " & PozitieInDevizSursa & " THEN " & PozitieInDevizDestinatie & " ELSE T.PozitieInDevizPredecesor END AS PozitieInDevizPredecesor" & vbNewLine & _
                                ", CASE WHEN codDevizSuccesor = " & codDevizSursa & " AND PozitieInDevizSuccesor = " & PozitieInDevizSursa & " THEN " & PozitieInDevizDestinatie & " ELSE T.PozitieInDevizSuccesor END AS PozitieInDevizSuccesor" & vbNewLine & _
                                ", " & getColoaneTabelInsertSelect(numeTabel, "T", "'codDevizPredecesor', 'codDevizSuccesor', 'PozitieInDevizPredecesor', 'PozitieInDevizSuccesor'", cmm)

                            sqls = "INSERT INTO PrecedentaGrupResursa" & vbNewLine & _
                                               "               (" & expresieColoane & ")" & vbNewLine & _
                                        "SELECT " & expresieColoaneInsertSelect & vbNewLine & _
                                        "FROM PrecedentaGrupResursa AS T" & vbNewLine & _
                                        "WHERE (codDevizPredecesor = " & codDevizSursa & " AND PozitieInDevizPredecesor = " & _
                                        PozitieInDevizSursa & ") OR (codDevizSuccesor = " & codDevizSursa & " AND PozitieInDevizSuccesor = " & _
                                        PozitieInDevizSursa & ")"

                        ' The first linking column gets the destination estimate and
                        ' PozitieInDeviz gets the new position. The WHERE clause reads T.codDeviz
                        ' and T.PozitieInDeviz by name, so the table needs columns with those
                        ' names.
                        Case Else
                            'Grup de resurse
                            Dim expresieColoane As String = "" & drs(0)("NumeColoana").ToString & vbNewLine & _
                                          ", PozitieInDeviz" & vbNewLine & _
                                          ", " & getColoaneTabelInsertSelect(numeTabel, "", "'" & drs(0)("NumeColoana").ToString & "', 'PozitieInDeviz'", cmm)
                            Dim expresieColoaneInsertSELECT As String = _
                                getColoaneTabelInsertSelect(numeTabel, "T", "'" & drs(0)("NumeColoana").ToString & "', 'PozitieInDeviz'", cmm)
                            sqls = "INSERT INTO " & numeTabel & vbNewLine & _
                                          "                      (" & expresieColoane & ")" & vbNewLine & _
                                    "SELECT     " & codDevizDestinatie & " AS " & drs(0)("NumeColoana").ToString & vbNewLine & _
                                    ", " & PozitieInDevizDestinatie & " AS PozitieInDeviz" & vbNewLine & _
                                    ", " & expresieColoaneInsertSELECT & vbNewLine & _
                                    "FROM         " & numeTabel & " AS T" & vbNewLine & _
                                    "WHERE T.codDeviz = " & codDevizSursa & " AND T.PozitieInDeviz = " & PozitieInDevizSursa
                    End Select
                Else
                    'Nu trebuie sa copie nimic deoarece nu are legatura cu deviz si pozitie in deviz
                    sqls = String.Empty
                End If
            End If

            If Not String.IsNullOrEmpty(sqls) Then nR = executeNonQuery(sqls, cmm)
        Next
    End Sub

    ''' <summary>
    ''' Builds, but does not run, an INSERT that copies into estimate valoareCamp every Resursa
    ''' linked to the group at PozitieInDevizOriginal of codDevizOriginal. Only codDeviz changes, so
    ''' codResursa stays the same. The LEFT JOIN with IS NULL skips resources whose codResursa
    ''' already exists in the destination estimate. GROUP BY over all selected columns inserts a
    ''' resource once even when it is linked more than once. The subquery joins on codResursa, so
    ''' that column must be among the non-excluded columns.
    ''' </summary>
    Public Shared Function getSqlsCopiereResurse(ByRef cmm As SqlCommand, ByVal valoareCamp As String, ByVal codDevizOriginal As Long, ByVal PozitieInDevizOriginal As String) As String
        Dim expresieColoaneToate_inc As String = "codDeviz" & vbNewLine & _
                            ", " & getColoaneTabelInsertSelect("Resursa", "", "'codDeviz'", cmm)
        Dim expresieColoaneToate_alias As String = getColoaneTabelInsertSelect("Resursa", "ResursaSursa", "'codDeviz'", cmm)

        Dim sql As String = "INSERT INTO Resursa" & vbNewLine & _
                              "                      (" & expresieColoaneToate_inc & ")" & vbNewLine & _
            "SELECT     " & valoareCamp & " AS codDeviz" & vbNewLine & _
            ", " & expresieColoaneToate_alias & vbNewLine & _
            "FROM         Resursa AS ResursaSursa INNER JOIN" & vbNewLine & _
                          "                      Link_GrupResursa_Resursa ON ResursaSursa.codDeviz = Link_GrupResursa_Resursa.codDeviz AND " & vbNewLine & _
                           "                       ResursaSursa.codResursa = Link_GrupResursa_Resursa.codResursa LEFT OUTER JOIN" & vbNewLine & _
                              "                          (SELECT     " & expresieColoaneToate_inc & vbNewLine & _
                                "                            FROM          Resursa AS Resursa_1" & vbNewLine & _
                                "                            WHERE      (codDeviz = " & valoareCamp & ")) AS qResursaDestinatie ON ResursaSursa.codResursa = qResursaDestinatie.codResursa" & vbNewLine & _
            "WHERE     (qResursaDestinatie.codDeviz IS NULL) AND (Link_GrupResursa_Resursa.codDeviz = " & codDevizOriginal & ") AND " & vbNewLine & _
                          "                      (Link_GrupResursa_Resursa.PozitieInDeviz = " & PozitieInDevizOriginal & ")" & vbNewLine & _
                                  "GROUP BY " & expresieColoaneToate_alias
        Return sql
    End Function

    ''' <summary>
    ''' Loads one Structura row into a typed Task row, with codTask holding the code as text. Only
    ''' codTask, codStructura, codParinte and Pozitie come from the query. Rows(0) throws
    ''' IndexOutOfRangeException when no structure has that code.
    ''' </summary>
    Public Shared Function getDrStructuraDestinatie(ByVal codStructuraDestinatie As Long, ByVal cmm As SqlCommand) As dsGantt.TaskRow
        Dim dtStructuraParinte As New dsGantt.TaskDataTable
        Dim sql As String = "SELECT CAST(codStructura AS VARCHAR(MAX)) AS codTask, codStructura, codParinte, Pozitie FROM Structura WHERE codStructura = " & codStructuraDestinatie
        utilDB.FillDataTable(sql, dtStructuraParinte, cmm)
        Return CType(dtStructuraParinte.Rows(0), dsGantt.TaskRow)
    End Function

End Class
