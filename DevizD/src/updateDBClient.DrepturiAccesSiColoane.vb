' Runs schema and data upgrade steps on the client database. Each step builds T-SQL text by
' concatenation and runs it through executeNonQuery, executeScalar, or a SqlDataAdapter bound to
' the shared command _cmm. Several helpers keep groups of tables in step: a column added, reset or
' dropped on Structura also goes to Deviz and Link_Decont_Deviz, and resource tables change
' together with their Decont-named partners. Other steps copy one Decont or Structura row's values
' onto another, clone menu folders one level down, rename folders from enum names, regenerate
' prices and renumber unique codes. Where a non-query result is kept in _NrLiniiAfectate, each
' assignment overwrites the last. Option Compare Text makes the Select Case and = string tests
' below case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.IntervaleTimp

Partial Public Class updateDBClient
    ''' <summary>
    ''' Inserts one access-right row under a group. The two enum arguments are joined with &amp;,
    ''' which writes their numeric values, so the row stores codes and not member names. Only
    ''' Denumire goes through OptimizareStrForSql before it is placed between quotes.
    ''' </summary>
    Private Sub AdaugaDrepturiAcces(ByVal codGrupDrepturiAcces As Utilizatori.enum_GrupDrepturiAcces, ByVal codDrepturiAcces As Utilizatori.enum_DrepturiAcces, ByVal Denumire As String)
        Dim strCmd As String = "INSERT INTO DrepturiAcces" & vbCrLf & _
                      "                      (codGrup, ID, DreptAcces)" & vbCrLf & _
                      "VALUES     (" & codGrupDrepturiAcces & "," & codDrepturiAcces & ",'" & OptimizareStrForSql(Denumire, True) & "')"

        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    ''' <summary>
    ''' Links an access right to a security group. Both values are written as numbers into the
    ''' INSERT text.
    ''' </summary>
    Private Sub AdaugaDrepturiAccesAtribuite(ByVal IdGrupuriSecuritate As Integer, ByVal codDrepturiAcces As Utilizatori.enum_DrepturiAcces)
        Dim strCmd As String = "INSERT INTO DrepturiAccesAtribuite" & vbCrLf & _
                      "                      (IdGrupuriSecuritate, IdDrepturiAcces)" & vbCrLf & _
                      "VALUES     (" & IdGrupuriSecuritate & "," & codDrepturiAcces & ")"
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    ''' <summary>
    ''' Copies one Decont row onto another, then one Structura row onto another. The keys and the
    ''' parent link are left alone, so the destination keeps its identity and its place in the tree
    ''' but takes the source's other values. Column lists are read from Information_schema at run
    ''' time, so columns added later by the helpers below are copied too.
    ''' </summary>
    Private Sub SetProprietatiDecont(ByVal codDecontSursa As Long, ByVal codDecontDestinatie As Long, ByVal codStructuraSursa As Long, ByVal codStructuraDestinatie As Long)
        ' The adapter takes _cmm itself as its SelectCommand, so setting CommandText below
        ' rewrites the shared command's text, and each fill runs on that command's connection and
        ' transaction.
        Dim cmdAdapt As New SqlDataAdapter(_cmm)
        Dim dtInfoColumns As New DataTable
        Dim strCmd As String, strColoaneUpdateDecont As String = ""
        Dim coloaneExceptie As String

        ' --------------------------------------------------
        ' DECONT
        dtInfoColumns.Clear()
        ' table_name is lowercased in the query so that the DataTable filter below can match it
        ' with one lowercase literal.
        strCmd = "   SELECT lower(table_name) AS table_name, column_name " & vbCrLf & _
                 "   FROM Information_schema.columns " & vbCrLf & _
                 "   WHERE lower(table_name) ='decont'"
        cmdAdapt.SelectCommand.CommandText = strCmd : cmdAdapt.Fill(dtInfoColumns)

        ' This separator goes before every assignment and is cut once from the front after the
        ' loop. If every column were skipped, the string would stay empty and Substring would
        ' throw.
        coloaneExceptie = vbCrLf & _
                          "       , "
        strColoaneUpdateDecont = ""
        For Each Linie In dtInfoColumns.Select("table_name='decont'")
            Dim numeColoana As String = Linie("column_name").ToString.ToLower()

            Select Case numeColoana
                ' codDecont and codStructura are skipped so the destination keeps its own key and
                ' its own link to its structure row.
                Case "coddecont" : Continue For
                Case "codstructura" : Continue For
                Case Else
                    strColoaneUpdateDecont = strColoaneUpdateDecont & coloaneExceptie & Linie("column_name").ToString & " = Decont_Sursa." & Linie("column_name").ToString
            End Select
        Next
        strColoaneUpdateDecont = strColoaneUpdateDecont.Substring(coloaneExceptie.Length)


        ' The CROSS JOIN pairs the destination row with the source row, so every SET assignment
        ' reads from Decont_Sursa. For example, with source 10 and destination 20, row 20 takes
        ' row 10's values in each copied column.
        strCmd = "   UPDATE Decont " & vbCrLf & _
                 "   SET " & strColoaneUpdateDecont & vbCrLf & _
                 "   FROM Decont AS Decont_Sursa CROSS JOIN Decont" & vbCrLf & _
                 "   WHERE Decont.codDecont=" & codDecontDestinatie & " AND Decont_Sursa.codDecont=" & codDecontSursa
        _NrLiniiAfectate = executeNonQuery(strCmd)

        ' --------------------------------------------------
        ' STRUCTURA            
        dtInfoColumns.Clear()
        ' The Decont lookup rows were cleared just above, so this fill leaves only Structura
        ' columns in the table.
        strCmd = "   SELECT lower(table_name) AS table_name, column_name " & vbCrLf & _
                 "   FROM Information_schema.columns " & vbCrLf & _
                 "   WHERE lower(table_name) ='structura'"
        cmdAdapt.SelectCommand.CommandText = strCmd : cmdAdapt.Fill(dtInfoColumns)

        strColoaneUpdateDecont = ""
        For Each Linie In dtInfoColumns.Select("table_name='structura'")
            Dim numeColoana As String = Linie("column_name").ToString.ToLower()

            Select Case numeColoana
                ' codStructura and codParinte are skipped so the destination structure keeps its
                ' key and stays under its own parent.
                Case "codstructura" : Continue For
                Case "codparinte" : Continue For
                Case Else
                    strColoaneUpdateDecont = strColoaneUpdateDecont & coloaneExceptie & Linie("column_name").ToString & " = Structura_Sursa." & Linie("column_name").ToString
            End Select
        Next
        strColoaneUpdateDecont = strColoaneUpdateDecont.Substring(coloaneExceptie.Length)


        strCmd = "   UPDATE Structura " & vbCrLf & _
                 "   SET " & strColoaneUpdateDecont & vbCrLf & _
                 "   FROM Structura AS Structura_Sursa CROSS JOIN Structura" & vbCrLf & _
                 "   WHERE Structura.codStructura=" & codStructuraDestinatie & " AND Structura_Sursa.codStructura=" & codStructuraSursa
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    ''' <summary>
    ''' Adds one child folder at level NivelStructura under every Structura row that is at level
    ''' NivelParinte in the menu collection, then makes each given file visible at the new level.
    ''' The INSERT ... SELECT copies each parent row, replaces the key, parent, level, name and
    ''' position, and copies the remaining columns unchanged.
    ''' </summary>
    Private Sub AdaugareSubFolderDecont(ByVal NivelStructura As Long, ByVal NivelParinte As enum_NivelStructuri, ByVal coduriFisier As List(Of Long))
        REM ' aflare coloane Decont
        Dim strCmd As String, cmdAdapt As SqlDataAdapter
        Dim codStructuraNou As Long, dt As DataTable

        ' The column list is read from information_schema, so the INSERT names every current
        ' column of Structura, including ones added after this code was written.
        strCmd = "   SELECT column_name FROM information_schema.columns WHERE table_name='Structura'"
        cmdAdapt = New SqlDataAdapter(_cmm) : cmdAdapt.SelectCommand.CommandText = strCmd : dt = New DataTable : cmdAdapt.Fill(dt)

        ' New keys are this value plus row_number. If getCodMax returns 500 and there are three
        ' parent folders, the copies get 501, 502 and 503, in the codStructura order of their
        ' parents.
        codStructuraNou = New clsGetCod("Structura", "codStructura", _cmm.Connection, _cmm.Transaction).getCodMax()

        Dim linieColoane As String, linieColoaneSelect As String
        linieColoane = "" : linieColoaneSelect = ""
        For Each linie As DataRow In dt.Select
            linieColoane = linieColoane & ", " & linie(0).ToString
            linieColoaneSelect = linieColoaneSelect & ", "
            ' Because of Option Compare Text, these cases match however the column names are cased
            ' in the schema.
            Select Case linie(0).ToString
                Case "codStructura" : linieColoaneSelect = linieColoaneSelect & "(" & codStructuraNou & "+row_number() OVER (ORDER BY codStructura)) AS codStructura"
                ' The parent's own key becomes the child's codParinte, so each copy sits under the
                ' row it was cloned from.
                Case "codParinte" : linieColoaneSelect = linieColoaneSelect & "codStructura AS codParinte"
                Case "Nivel" : linieColoaneSelect = linieColoaneSelect & NivelStructura & " AS Nivel"
                ' The folder name is the enum name of NivelStructura with the parent's enum name
                ' and one more character cut off, then underscores turned into spaces. For
                ' example, Parinte and Parinte_Sub_Folder give "Sub Folder". The child's enum name
                ' must be longer than the parent's, or Substring throws.
                Case "Denumire" : linieColoaneSelect = linieColoaneSelect & "'" & CType(NivelStructura, enum_NivelStructuri).ToString.Substring(NivelParinte.ToString.Length + 1).Replace("_", " ") & "' AS Denumire"
                Case "Pozitie" : linieColoaneSelect = linieColoaneSelect & NivelStructura & " AS Pozitie"
                Case Else : linieColoaneSelect = linieColoaneSelect & linie(0).ToString
            End Select
        Next
        REM adaugare structura
        strCmd = "INSERT INTO Structura (" & linieColoane.Substring(2) & ") " & _
                 "SELECT " & linieColoaneSelect.Substring(2) & " " & _
                 "FROM Structura " & _
                 "WHERE Nivel=" & NivelParinte & " AND TipColectie=" & enum_tipuriColectii.Meniuri
        ' Substring(2) in the INSERT above removes the leading ", " that the loop put before the
        ' first column of each list.
        _NrLiniiAfectate = executeNonQuery(strCmd)
        REM ' adaugare drepturi acces la fisier
        For Each codFisier As Integer In coduriFisier
            REM 28.10.2014: S-a lasat nivelul sursa si destinatie deoarece s-a considerat initial ca se pot adauga fisierele peste tot in folderele de tip meniu.
            REM se face insa atasarea doar prin Docuente.
            AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(codFisier, NivelStructura, NivelStructura, enum_tipuriColectii.Meniuri, True)
        Next
    End Sub
    ''' <summary>
    ''' Renames the folder rows in several fixed level ranges from their enum names and returns the
    ''' total number of rows updated by all statements. Each name is the level's enum name with a
    ''' prefix removed, namely a base level's enum name followed by "_", and the remaining
    ''' underscores turned into spaces.
    ''' </summary>
    Private Function ResetareDenumiriSubFoldereDecont() As Long
        Dim returnare As Long = 0, strCmd As String = ""

        'foldere decont
        For codFolder As Long = 1201 To 1205
            ' If level 1002 were named A and level 1201 were named A_B_C, rows with Nivel 1201
            ' would get Denumire "B C". Replace removes the prefix wherever it occurs, not only at
            ' the start.
            strCmd = "UPDATE Structura SET Denumire='" & _
                     CType(codFolder, enum_NivelStructuri).ToString.Replace(CType(1002, enum_NivelStructuri).ToString & "_", "").Replace("_", " ") & _
                     "' WHERE Nivel=" & codFolder
            returnare = returnare + executeNonQuery(strCmd)
        Next
        For codFolder As Long = 1301 To 1305
            strCmd = "UPDATE Structura SET Denumire='" & _
                     CType(codFolder, enum_NivelStructuri).ToString.Replace(CType(1009, enum_NivelStructuri).ToString & "_", "").Replace("_", " ") & _
                     "' WHERE Nivel=" & codFolder
            returnare = returnare + executeNonQuery(strCmd)
        Next
        REM ' achizitii
        For codFolder As Long = 1451 To 1455
            strCmd = "UPDATE Structura SET Denumire='" & _
                     CType(codFolder, enum_NivelStructuri).ToString.Replace(CType(1011, enum_NivelStructuri).ToString & "_", "").Replace("_", " ") & _
                     "' WHERE Nivel=" & codFolder
            returnare = returnare + executeNonQuery(strCmd)
        Next
        REM ' cumpărari
        For codFolder As Long = 1401 To 1405
            strCmd = "UPDATE Structura SET Denumire='" & _
                     CType(codFolder, enum_NivelStructuri).ToString.Replace(CType(1011, enum_NivelStructuri).ToString & "_", "").Replace("_", " ") & _
                     "' WHERE Nivel=" & codFolder
            returnare = returnare + executeNonQuery(strCmd)
        Next
        REM ' se pastreaza denumiri deconturi


        Return returnare
    End Function
    Private Sub RecreareSituatiiPlataDeconturiEchipamenteLipsa()
        GarneTo.Utilitare.UtilInv.AdaugareSituatiiPlataLipsaPentruDeconturi(_cmm)

    End Sub
    ''' <summary>
    ''' Adds the same column definition to Structura, Deviz and Link_Decont_Deviz, in that order.
    ''' The argument is the text that follows ADD, for example "Col int NULL".
    ''' ResetareColoanaStructura and StergereColoanaStructura act on the same three tables.
    ''' </summary>
    Private Sub AdaugareColoana_Structura(ByVal stringColoaneadaugare As String)
        Dim strCmd As String
        strCmd = "ALTER TABLE Structura ADD " & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Deviz ADD " & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD " & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    Private Sub AdaugareColoana_Link_Decont_Deviz_Calculat(ByVal stringColoaneadaugare As String)
        Dim strCmd As String
        ' The column name is the enum member name with the argument appended, so the argument must
        ' start with the name suffix and carry the type. For example, "_An decimal(18,4)" adds
        ' TotalOfertat_An decimal(18,4) and one like it for each of the six other quantity kinds.
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD " & utilCalculDecontDeviz.tipCantitateCalculDecont.TotalOfertat.ToString & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD " & utilCalculDecontDeviz.tipCantitateCalculDecont.RenuntatAnterior.ToString & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD " & utilCalculDecontDeviz.tipCantitateCalculDecont.Renuntat.ToString & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD " & utilCalculDecontDeviz.tipCantitateCalculDecont.RealizatAnterior.ToString & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD " & utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat.ToString & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD " & utilCalculDecontDeviz.tipCantitateCalculDecont.Rest.ToString & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE Link_Decont_Deviz ADD " & utilCalculDecontDeviz.tipCantitateCalculDecont.TotalAdaugat.ToString & stringColoaneadaugare
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    ''' <summary>
    ''' Adds one column definition to the pairs of tables chosen by the three flags. Each flag
    ''' covers two tables, so they stay alike. With every flag False, nothing runs.
    ''' </summary>
    Private Sub AdaugareColoane_Link_GrupResursa_GrupResursaDecont_Simplu(ByVal stringColoaneadaugare As String, ByVal Link_Deviz_GrupResursa As Boolean, ByVal GrupResursaParinti As Boolean, ByVal Link_GrupResursa_Resursa As Boolean)
        Dim strCmd As String
        If Link_Deviz_GrupResursa Then
            strCmd = "ALTER TABLE Link_Deviz_GrupResursa ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
            strCmd = "ALTER TABLE Link_Decont_GrupResursaDecont ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
        End If
        If GrupResursaParinti Then
            strCmd = "ALTER TABLE GrupResursaParinti ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
            strCmd = "ALTER TABLE GrupResursaParintiDecont ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
        End If
        If Link_GrupResursa_Resursa Then
            strCmd = "ALTER TABLE Link_GrupResursa_Resursa ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
            strCmd = "ALTER TABLE Link_GrupResursaDecont_ResursaDecont ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
        End If
    End Sub
    ''' <summary>
    ''' The same definition goes to GrupResursa and GrupResursaDecont together, as Resursa and
    ''' ResursaDecont do in the next method.
    ''' </summary>
    Private Sub AdaugareColoane_GrupResursa_GrupResursaDecont_Simplu(ByVal stringColoaneadaugare As String)
        Dim strCmd As String
        strCmd = "ALTER TABLE GrupResursa ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE GrupResursaDecont ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    Private Sub AdaugareColoane_Resursa_ResursaDecont_Simplu(ByVal stringColoaneadaugare As String)
        Dim strCmd As String
        strCmd = "ALTER TABLE Resursa ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE ResursaDecont ADD " & stringColoaneadaugare : _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    ''' <summary>
    ''' The argument is a bare SET list with no WHERE, for example "Col = 0", so every row of all
    ''' three tables is overwritten.
    ''' </summary>
    Private Sub ResetareColoanaStructura(ByVal stringColoaneActualizare As String)
        Dim strCmd As String
        strCmd = "UPDATE Structura SET " & stringColoaneActualizare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "UPDATE Deviz SET " & stringColoaneActualizare
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "UPDATE Link_Decont_Deviz SET " & stringColoaneActualizare
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    ''' <summary>
    ''' Drops a column from Structura, Deviz and Link_Decont_Deviz. For each table it first finds a
    ''' constraint tied to that column, through the legacy sysconstraints, sysobjects and syscolumns
    ''' views, and drops it. SQL Server rejects DROP COLUMN while a constraint such as a default
    ''' still refers to the column.
    ''' </summary>
    Private Sub StergereColoanaStructura(ByVal stringColoanaStergere As String)
        Dim strCmd As String

        '--------------
        strCmd = vbTab & "SELECT SOConstr.name" & vbCrLf & _
                 "   FROM sysconstraints SConstr" & vbCrLf & _
                 "       INNER JOIN sysobjects SOConstr" & vbCrLf & _
                 vbTab & "         ON SConstr.constid=SOConstr.id" & vbCrLf & _
                 "       INNER JOIN syscolumns SCol" & vbCrLf & _
                 vbTab & "         ON SConstr.id=SCol.id" & vbCrLf & _
                 vbTab & "        AND SConstr.colid=SCol.colid" & vbCrLf & _
                 "       INNER JOIN sysobjects SOTables" & vbCrLf & _
                 vbTab & "         ON SCol.id=SOTables.id" & vbCrLf & _
                 "   WHERE SCol.name='" & stringColoanaStergere & "'" & vbCrLf & _
                 "       AND SOTables.name='Structura'"
        ' executeScalar returns only the first row's name, so at most one constraint per table is
        ' dropped here. DROP CONSTRAINT runs only when a non-empty name comes back.
        Dim constraint As String = getStringValue(executeScalar(strCmd))
        If constraint.Length > 0 Then
            strCmd = "ALTER TABLE Structura DROP CONSTRAINT " & constraint
            _NrLiniiAfectate = executeNonQuery(strCmd)
        End If
        ' This must come after the constraint drop above, or SQL Server refuses it while the
        ' constraint remains.
        strCmd = "ALTER TABLE Structura DROP COLUMN " & stringColoanaStergere
        _NrLiniiAfectate = executeNonQuery(strCmd)

        '--------------
        strCmd = vbTab & "SELECT SOConstr.name" & vbCrLf & _
                 "   FROM sysconstraints SConstr" & vbCrLf & _
                 "       INNER JOIN sysobjects SOConstr" & vbCrLf & _
                 vbTab & "         ON SConstr.constid=SOConstr.id" & vbCrLf & _
                 "       INNER JOIN syscolumns SCol" & vbCrLf & _
                 vbTab & "         ON SConstr.id=SCol.id" & vbCrLf & _
                 vbTab & "        AND SConstr.colid=SCol.colid" & vbCrLf & _
                 "       INNER JOIN sysobjects SOTables" & vbCrLf & _
                 vbTab & "         ON SCol.id=SOTables.id" & vbCrLf & _
                 "   WHERE SCol.name='" & stringColoanaStergere & "'" & vbCrLf & _
                 "       AND SOTables.name='Deviz'"
        constraint = getStringValue(executeScalar(strCmd))
        If constraint.Length > 0 Then
            strCmd = "ALTER TABLE Deviz DROP CONSTRAINT " & constraint
            _NrLiniiAfectate = executeNonQuery(strCmd)
        End If
        strCmd = "ALTER TABLE Deviz DROP COLUMN " & stringColoanaStergere
        _NrLiniiAfectate = executeNonQuery(strCmd)

        '---------------
        strCmd = vbTab & "SELECT SOConstr.name" & vbCrLf & _
                 "   FROM sysconstraints SConstr" & vbCrLf & _
                 "       INNER JOIN sysobjects SOConstr" & vbCrLf & _
                 vbTab & "         ON SConstr.constid=SOConstr.id" & vbCrLf & _
                 "       INNER JOIN syscolumns SCol" & vbCrLf & _
                 vbTab & "         ON SConstr.id=SCol.id" & vbCrLf & _
                 vbTab & "        AND SConstr.colid=SCol.colid" & vbCrLf & _
                 "       INNER JOIN sysobjects SOTables" & vbCrLf & _
                 vbTab & "         ON SCol.id=SOTables.id" & vbCrLf & _
                 "   WHERE SCol.name='" & stringColoanaStergere & "'" & vbCrLf & _
                 "       AND SOTables.name='Link_Decont_Deviz'"
        constraint = getStringValue(executeScalar(strCmd))
        If constraint.Length > 0 Then
            strCmd = "ALTER TABLE Link_Decont_Deviz DROP CONSTRAINT " & constraint
            _NrLiniiAfectate = executeNonQuery(strCmd)
        End If
        strCmd = "ALTER TABLE Link_Decont_Deviz DROP COLUMN " & stringColoanaStergere
        _NrLiniiAfectate = executeNonQuery(strCmd)
    End Sub
    ''' <summary>
    ''' For each chosen table, copies every column whose name contains prototip into a new column,
    ''' with prototip replaced by coloanaNoua, all in one ALTER TABLE ... ADD. For example, prototip
    ''' "Pret", columns PretA and PretB, and coloanaNoua "Cost" add CostA and CostB. Each new column
    ''' gets the bare type name from data_type.
    ''' </summary>
    Private Sub AdaugareColoaneGrupResursaGrupResursaDecont_Calculat(ByVal prototip As String, ByVal coloanaNoua As String, ByVal GrupResursa As Boolean, ByVal GrupResursaDecont As Boolean, ByVal adaugaColoanaNouaGrupResursaDecont As Boolean)
        Dim strCmd As String, dt As New DataTable, cmdAdapt As New SqlDataAdapter(_cmm)
        Dim listeTabele As New List(Of String)

        If GrupResursa Then listeTabele.Add("GrupResursa")
        If GrupResursaDecont Then listeTabele.Add("GrupResursaDecont")

        For Each deTabel As String In listeTabele
            ' The % signs let prototip match anywhere in the name. For GrupResursaDecont, when
            ' adaugaColoanaNouaGrupResursaDecont is False, the column named exactly prototip is
            ' left out, so only its variants are copied there.
            strCmd = "   SELECT column_name, data_type " & vbCrLf & _
                     "   FROM information_schema.columns " & vbCrLf & _
                     "   WHERE table_name='" & deTabel & "' " & vbCrLf & _
                     "       AND column_name LIKE '%" & prototip & "%'" & IIf(Not adaugaColoanaNouaGrupResursaDecont And deTabel = "GrupResursaDecont", vbCrLf & "       AND column_name <> '" & prototip & "'", "").ToString
            ' dt is cleared before each fill because Fill appends rows. Without the clear, the
            ' first table's columns would be added again to the second table.
            cmdAdapt.SelectCommand.CommandText = strCmd : dt.Clear() : cmdAdapt.Fill(dt)
            strCmd = "   ALTER TABLE " & deTabel & vbCrLf & _
                     "   ADD "
            Dim firstColoana As Boolean = True
            For Each linieColoana As DataRow In dt.Select
                ' The first column gets no leading comma and each later one is prefixed with ", ",
                ' which forms the comma-separated ADD list.
                If firstColoana Then
                    strCmd = strCmd & vbCrLf & "           "
                Else
                    strCmd = strCmd & vbCrLf & "         , "
                End If
                firstColoana = False
                ' String.Replace is case-sensitive even under Option Compare Text, so only
                ' exact-case occurrences of prototip are renamed. The LIKE above follows the
                ' database collation instead.
                strCmd = strCmd & linieColoana("column_name").ToString.Replace(prototip, coloanaNoua) & " " & linieColoana("data_type").ToString
            Next
            executeNonQuery(strCmd)
        Next
    End Sub

    ''' <summary>
    ''' Regenerates prices once, when the ReindexarePreturi flag in Versiune is set, using the
    ''' reference date and prefix stored in the same table. It then clears the flag so later runs
    ''' skip this step. The flag is cleared only after GenereazaPreturi returns, so if that call
    ''' throws, the flag stays set.
    ''' </summary>
    Private Sub reindexarePreturi()
        Dim strCmd = "SELECT ReindexarePreturi FROM Versiune"
        Dim reindexare = getBoolValue(utilDB.executeScalar(strCmd))
        If reindexare Then
            Dim dataPretRef As Date, PrefixPretRef As Integer
            strCmd = "SELECT     DataPretRef, PrefixPretRef FROM         Versiune"
            ' The reference values are read on a new connection from dataBaseConnectionString, not
            ' through _cmm. The command timeout reuses the connection's timeout value.
            Using cnn As New SqlConnection(dataBaseConnectionString)
            cnn.Open()
            Dim cmm As New SqlCommand(strCmd, cnn)
            cmm.CommandTimeout = cnn.ConnectionTimeout
            Using dr = cmm.ExecuteReader()
            ' If Versiune holds several rows, the values from the last row read are kept.
            While dr.Read()
                dataPretRef = getDateValue(dr("DataPretRef"))
                PrefixPretRef = getIntegerValue(dr("PrefixPretRef"))
            End While
            End Using

            frmComponenteVariabile.IndexareCAEN.GenereazaPreturi(PrefixPretRef, dataPretRef, Nothing, False, False)

            utilDB.executeNonQuery("UPDATE Versiune SET ReindexarePreturi = 0")
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Runs the renumbering on the shared command's connection and transaction, without forcing it,
    ''' so it only runs when clsGetCod.MergePeCodUnic is set.
    ''' </summary>
    Public Sub IndexareCoduriHasp()
        IndexareCoduriHasp(_cmm.Connection, _cmm.Transaction, False)
    End Sub
    ''' <summary>
    ''' Renumbers codes in every table that getTabeleCodUnic lists, starting from
    ''' getCodDinHasp(True). Each updateazaCoduri call receives the value the previous call
    ''' returned, so codes continue from table to table in the dictionary's enumeration order.
    ''' SalvareCod then stores one less than the final returned value. Passing fortat as True runs
    ''' this even when MergePeCodUnic is off.
    ''' </summary>
    Public Shared Sub IndexareCoduriHasp(ByVal cnn As SqlConnection, ByVal tran As SqlTransaction, ByVal fortat As Boolean)
        If fortat OrElse GarneTo.Utilitare.clsGetCod.MergePeCodUnic Then
            Dim codMaxim As Long
            Dim tabeleCodUnic As Dictionary(Of String, String) = GarneTo.Utilitare.clsGetCod.getTabeleCodUnic()
            codMaxim = GarneTo.Utilitare.clsGetCod.getCodDinHasp(True)
            For Each pereche As KeyValuePair(Of String, String) In tabeleCodUnic
                codMaxim = updateazaCoduri(codMaxim, pereche, cnn, tran)
            Next
            GarneTo.Utilitare.clsGetCod.SalvareCod(codMaxim - 1, True)
        End If
    End Sub

End Class
