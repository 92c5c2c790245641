' Creates a new SQL Server database as a copy of a source database and then cuts its data down to
' chosen investments. Copiaza asks for an unused name, duplicates the source's data and log files
' through UtilConstanteBackupAutomat, then works on the copy: it reads and drops every foreign
' key, truncates the tables reached from Structura in reverse dependency order, recreates the
' keys, shrinks, reinserts from the source only rows tied to the selected structure codes, and
' shrinks again. Table order comes from a walk of the source's foreign keys, so parents are filled
' before children and each child insert joins on rows already copied. On failure the partly built
' database is dropped and an empty name is returned.
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents.DSDate

''' <summary>
''' All members are Shared and the class keeps no state; Copiaza is the only public entry point.
''' </summary>
Public Class CopiereBD

#Region " Functii de copiere BD "
    ''' <summary>
    ''' Snapshot of one foreign key of the copy, kept so that after truncation the key can be
    ''' recreated with the same name, columns and referential actions.
    ''' </summary>
    Private Class Constrangere
        ''' <summary>
        ''' The two action fields hold sys.foreign_keys descriptions such as NO_ACTION or SET_NULL,
        ''' which RestaurareConstrangeri turns back into SQL keywords.
        ''' </summary>
        Public NumeConstrangere, NumeTabel, NumeTabelParinte, ActiuneUpdate, ActiuneDelete As String
        ''' <summary>
        ''' Maps each child column to the parent column it references; one dictionary per key keeps
        ''' the two column lists aligned pair by pair.
        ''' </summary>
        Public ListaColoaneCorespondenta As New Dictionary(Of String, String)
    End Class

    Const colectiiInvestitiiPredefinite As String = "12, 13, 50, 51, 52"

    REM --- din Constante
    Public Shared Function Copiaza(ByVal numeBazaSursa As String, ByVal coduriInvestitiiDeAdus As String) As String
        ' An empty return means either the user cancelled before anything was created or the copy
        ' failed and was dropped; otherwise the name of the new database is returned.
        Dim numeBazaDestinatie As String = getNumeBazaDestinatie()
        If Not String.IsNullOrEmpty(numeBazaDestinatie) Then
            Try
                ' copiereBD must finish first, because copiereInvestititii reads the foreign keys
                ' of the copy and truncates its tables.
                copiereBD(numeBazaSursa, numeBazaDestinatie)
                copiereInvestititii(numeBazaSursa, numeBazaDestinatie, coduriInvestitiiDeAdus)
            Catch ex As Exception
                Try
                    ' Rollback runs on a server-level connection rather than one opened to the
                    ' database being dropped; errors from the drop itself are swallowed so the
                    ' original exception is the one shown.
                    utilDB.executeNonQuery("DROP DATABASE [" & numeBazaDestinatie & "]", New SqlConnection(utilDB.serverConnectionString))
                Catch
                End Try
                numeBazaDestinatie = String.Empty
                MessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        Return numeBazaDestinatie
    End Function

    ''' <summary>
    ''' Loops until a free name is entered or the user cancels. The existing names are read from
    ''' sp_databases once, before the loop, so the check sees only databases present at that moment.
    ''' </summary>
    Private Shared Function getNumeBazaDestinatie() As String
        Dim frmSimpleEdit As New frmEditNod("Denumire baza noua:", "", True)
        Dim dt As New DataTable
        utilDB.FillDataTable("sp_databases", dt, utilDB.dataBaseConnectionString("master"))

        Do
            Dim dresult As DialogResult = TryCast(frmSimpleEdit, Form).ShowDialog()
            ' Results other than OK and Cancel fall through and reshow the dialog.
            Select Case dresult
                Case DialogResult.OK
                    Dim numeBaza As String = utilDB.OptimizareStrForSql(frmSimpleEdit.txtEdit.Text, True)
                    ' Names containing ] or ' are refused because the name is later spliced
                    ' between brackets or quotes into DROP, USE, DBCC and three-part names.
                    If InStr(numeBaza, "]") > 0 OrElse InStr(numeBaza, "'") > 0 Then
                        MessageBox.Show("Denumirea bazei de date nu poate contine caracterele ] sau '. Alegeti alta denumire", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf dt.Select("DATABASE_NAME = '" & numeBaza & "'").Length = 0 Then
                        Return numeBaza
                    Else
                        Dim dr As DialogResult
                        ' Retry loops back to the edit dialog; Cancel abandons the whole copy.
                        dr = MessageBox.Show("Exista deja o baza de date cu denumirea '" & numeBaza & "'. Alegeti alta denumire", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)
                        If dr = DialogResult.Cancel Then
                            Return String.Empty
                        End If
                    End If
                Case DialogResult.Cancel
                    Return String.Empty
            End Select
        Loop
    End Function

    ''' <summary>
    ''' Pools are cleared first so idle pooled connections to the database do not keep it in use and
    ''' make sp_detach_db fail; the command runs from master.
    ''' </summary>
    Private Shared Sub DetasareBaza(ByVal numeBazaSursa As String)
        Dim strCmdDetach As String = "sp_detach_db '" & numeBazaSursa & "'"
        SqlConnection.ClearAllPools()
        utilDB.executeNonQuery(strCmdDetach, New SqlConnection(utilDB.dataBaseConnectionString("master")))
    End Sub

    REM --- din Parcurgere
    Private Shared Sub copiereBD(ByVal numeBazaSursa As String, ByVal numeBazaDestinatie As String)
        'selecteaza fisierele .mdf si .ldf asociate bazei de date respective
        Dim intIDBD As Integer = CType(utilDB.executeScalar("SELECT DB_ID()", New SqlConnection(utilDB.dataBaseConnectionString(numeBazaSursa))), Integer)
        Dim cnMaster As New SqlConnection(utilDB.serverConnectionString)
        cnMaster.Open()
        ' DB_ID() was evaluated on a connection opened to the source, so it yields the source's
        ' id, which filters master.sys.master_files down to that database's files; master_files is
        ' why a server-level connection is used here.
        Dim CmmPhysicalName As New SqlCommand("SELECT physical_name, type_desc FROM master.sys.master_files where database_id = " & intIDBD, cnMaster)
        Try
        ' The command reuses the connection's timeout value as its own.
        CmmPhysicalName.CommandTimeout = cnMaster.ConnectionTimeout
        Dim DadPhysical As New SqlDataAdapter(CmmPhysicalName)
        Dim dtFisiere As New DataTable
        DadPhysical.Fill(dtFisiere)
        DadPhysical.Dispose()

        ' Only the first ROWS row and the first LOG row are used; if either is missing, the (0)
        ' index throws and Copiaza drops the copy.
        Dim FisierMDF As New System.IO.FileInfo(dtFisiere.Select("type_desc = 'ROWS'")(0).Item("physical_name").ToString)
        Dim FisierLDF As New System.IO.FileInfo(dtFisiere.Select("type_desc = 'LOG'")(0).Item("physical_name").ToString)

        ' The open command and its connection are handed to the duplication, which is why they are
        ' disposed only after it returns.
        UtilConstanteBackupAutomat.DuplicareBazaDate(CmmPhysicalName, FisierMDF, FisierLDF, numeBazaSursa, numeBazaDestinatie)
        Finally
            ' Runs even when the duplication throws, so the server connection is closed before
            ' Copiaza attempts its rollback.
            CmmPhysicalName.Dispose()
            cnMaster.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: keys are dropped before TRUNCATE, which SQL Server refuses on a table
    ''' referenced by a foreign key; they are recreated before the refill, so each insert is checked
    ''' against parent rows and the refill must go parent-first.
    ''' </summary>
    Private Shared Sub copiereInvestititii(ByVal numeBazaSursa As String, ByVal numeBazaDestinatie As String, ByVal coduriInvestitiiDeAdus As String)
        Dim dtRelatii As New DataTable
        ' Table order and column relations are read from the source, whose schema the copy
        ' duplicates; dtRelatii is filled here and reused for the inserts.
        Dim listaTabele As List(Of String) = getOrdineTabele(numeBazaSursa, dtRelatii)

        ' The connection targets master; statements on the copy either prefix USE [name] or use
        ' three-part names.
        Dim FinalizareCon As New SqlConnection(utilDB.dataBaseConnectionString("master"))

        Try
            FinalizareCon.Open()
            Dim TratareinvestitiiCmm As SqlCommand = FinalizareCon.CreateCommand
            ' 600 seconds, since truncation, shrinking and INSERT...SELECT over whole tables can
            ' run long.
            TratareinvestitiiCmm.CommandTimeout = 600

            REM --- sterge constrangeri
            Dim listaConstrangeri As List(Of Constrangere) = getInfoConstrangeri(TratareinvestitiiCmm, numeBazaDestinatie)
            ' Must precede the truncation step below.
            StergereConstrangeri(listaConstrangeri, numeBazaDestinatie, TratareinvestitiiCmm)
            REM --- sterge investitii
            RadereInvestitiiTruncate(numeBazaDestinatie, listaTabele, TratareinvestitiiCmm)
            REM --- restaureaza constrangeri
            RestaurareConstrangeri(listaConstrangeri, numeBazaDestinatie, TratareinvestitiiCmm)
            REM --- compactare
            CompactareBD(numeBazaDestinatie, TratareinvestitiiCmm)
            ' Runs after the keys are back, so a child row can only be inserted once its parent
            ' rows are already in the copy.
            CopiereInvestitiiSelectate(numeBazaSursa, numeBazaDestinatie, coduriInvestitiiDeAdus, listaTabele, dtRelatii, TratareinvestitiiCmm)

            REM --- compactare
            CompactareBD(numeBazaDestinatie, TratareinvestitiiCmm)
        Finally
            Try
                ' Close errors are swallowed so they cannot hide an exception from the body.
                FinalizareCon.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Builds a parent-first table order from foreign keys, seeded at the Structura to Utilizatori
    ''' relation. dtRelatiiRoot has one row per child/parent pair with a Tratat flag; dtRelatii gets
    ''' one row per key column for choosing joins later. Only tables reached through child relations
    ''' from Structura enter the list; others are neither truncated nor refilled and keep the
    ''' duplicated source data.
    ''' </summary>
    Private Shared Function getOrdineTabele(ByVal numeBazaSursa As String, ByRef dtRelatii As DataTable) As List(Of String)
        Dim listaTabele As New List(Of String)
        REM --- ordinea corespunde integritatii BD
        Dim strComFKRoot As String = "SELECT     OBJECT_NAME(f.parent_object_id) AS NumeTabel, OBJECT_NAME(f.referenced_object_id) AS NumeParinte, CAST(0 AS Bit) as Tratat" & vbNewLine & _
            "FROM         sys.foreign_keys AS f INNER JOIN" & vbNewLine & _
            "                      sys.foreign_key_columns AS fc ON f.object_id = fc.constraint_object_id" & vbNewLine & _
            "GROUP BY OBJECT_NAME(f.parent_object_id), OBJECT_NAME(f.referenced_object_id)" & vbNewLine & _
            "ORDER BY NumeParinte, NumeTabel"
        Dim dtRelatiiRoot As New DataTable
        utilDB.FillDataTable(strComFKRoot, dtRelatiiRoot, utilDB.dataBaseConnectionString(numeBazaSursa))

        REM --- marcheaza ca tratate tabelele ConfiguratiiColoane, OptiuniRap, Fisier, care sunt adaugate separat
        For Each dr As DataRow In dtRelatiiRoot.Select("NumeParinte IN ('ConfiguratiiColoane', 'Fisier', 'OptiuniRap')")
            dr.Item("Tratat") = True
        Next

        Dim strCom As String = "SELECT     OBJECT_NAME(f.parent_object_id) AS NumeTabel, COL_NAME(fc.parent_object_id, fc.parent_column_id) AS NumeColoana, OBJECT_NAME(f.referenced_object_id) " & vbNewLine & _
                "                      AS NumeParinte, COL_NAME(fc.referenced_object_id, fc.referenced_column_id) AS NumeColoanaParinte, CAST(0 AS Bit) as Tratat" & vbNewLine & _
                "FROM         sys.foreign_keys AS f INNER JOIN" & vbNewLine & _
                "                      sys.foreign_key_columns AS fc ON f.object_id = fc.constraint_object_id" & vbNewLine & _
                "ORDER BY NumeParinte, NumeTabel"
        REM --- din nou relatiile, de data asta cu coloanele, dtRelatiiRoot ramane neafectat
        utilDB.FillDataTable(strCom, dtRelatii, utilDB.dataBaseConnectionString(numeBazaSursa))

        ' If this relation is absent, (0) throws and the copy is rolled back.
        Dim drRootu As DataRow = dtRelatiiRoot.Select("NumeTabel = 'Structura' AND NumeParinte = 'Utilizatori'")(0)
        TrateazaRand(drRootu, dtRelatiiRoot, listaTabele)

        REM --- vezi [http://www.xfront.com/TopologicalSort.html]

        Return listaTabele
    End Function

    ''' <summary>
    ''' Visits every relation whose parent is the given table; with TrateazaRand this forms a
    ''' depth-first walk.
    ''' </summary>
    Private Shared Sub getCopii(ByVal numeTabelParinte As String, ByVal dtTabele As DataTable, ByRef lista As List(Of String))
        For Each dr As DataRow In dtTabele.Select("NumeParinte = '" & numeTabelParinte & "'")
            TrateazaRand(dr, dtTabele, lista)
        Next
    End Sub

    ''' <summary>
    ''' Appends a table only when all its relations to other parents are already marked, so a table
    ''' with several parents lands after the last of them. Example: X references Structura and
    ''' Deviz; the visit from Structura finds the Deviz edge unmarked and skips X, and after Deviz
    ''' is appended the visit via Deviz finds nothing pending and appends X.
    ''' </summary>
    Private Shared Sub TrateazaRand(ByVal dr As DataRow, ByVal dtTabele As DataTable, ByRef lista As List(Of String))
        REM --- relatia prin care s-a ajuns la tabel este tratata
        dr.Item("Tratat") = True
        REM --- selecteaza relatiile netratate ale tabelului cu alti parinti decat cel din dr
        Dim rowsNetratate As DataRow() = dtTabele.Select("NumeTabel = '" & dr.Item("NumeTabel").ToString & "' AND NumeParinte <> '" & dr.Item("NumeParinte").ToString & "' AND NOT Tratat")

        REM --- daca toate "paginile" tabelului au fost tratate, permite tratarea lui
        If rowsNetratate.Length = 0 Then
            Dim numeTabel As String = dr.Item("NumeTabel").ToString
            ' Contains stops a table reachable by several paths from being appended or walked
            ' twice.
            If Not lista.Contains(numeTabel) Then
                lista.Add(numeTabel)

                REM --- marcam tabelul ca fiind tratat
                For Each drr As DataRow In dtTabele.Select("NumeParinte = '" & dr.Item("NumeParinte").ToString & "'")
                    drr.Item("Tratat") = True
                Next

                ' Children are walked only after the table is appended, so they always follow it
                ' in the list.
                getCopii(dr.Item("NumeTabel").ToString, dtTabele, lista)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the keys of the copy, not the source, since those are the ones dropped and recreated;
    ''' one query gives the keys, the second their columns, linked by constraint_object_id.
    ''' </summary>
    Private Shared Function getInfoConstrangeri(ByVal cmm As SqlCommand, ByVal numeBazaDestinatie As String) As List(Of Constrangere)
        Dim listaConstrangeri As New List(Of Constrangere)

        Dim strCom As String = "USE [" & numeBazaDestinatie & "]" & vbNewLine & _
        "SELECT     object_id, name AS NumeConstrangere, OBJECT_NAME(parent_object_id) AS NumeTabel, OBJECT_NAME(referenced_object_id) AS NumeParinte, " & vbNewLine & _
        "                      update_referential_action_desc, delete_referential_action_desc" & vbNewLine & _
        "FROM         sys.foreign_keys"

        Dim dt As New DataTable
        ' This overload runs on the master connection of cmm; the USE line sets the database for
        ' the batch.
        utilDB.FillDataTable(strCom, dt, cmm)

        strCom = "USE [" & numeBazaDestinatie & "]" & vbNewLine & _
        "select constraint_object_id, " & vbNewLine & _
        vbTab & "COL_NAME(sys.foreign_key_columns.parent_object_id, sys.foreign_key_columns.parent_column_id) AS NumeColoana, " & vbNewLine & _
        vbTab & "COL_NAME(sys.foreign_key_columns.referenced_object_id, sys.foreign_key_columns.referenced_column_id) AS NumeColoanaParinte" & vbNewLine & _
        vbTab & " from sys.foreign_key_columns"
        Dim dtColoane As New DataTable
        utilDB.FillDataTable(strCom, dtColoane, cmm)

        For Each dr As DataRow In dt.Select()
            Dim constrangere As New Constrangere
            constrangere.NumeConstrangere = dr.Item("NumeConstrangere").ToString
            constrangere.NumeTabel = dr.Item("NumeTabel").ToString
            constrangere.NumeTabelParinte = dr.Item("NumeParinte").ToString
            constrangere.ActiuneUpdate = dr.Item("update_referential_action_desc").ToString
            constrangere.ActiuneDelete = dr.Item("delete_referential_action_desc").ToString

            ' object_id is an integer, so the filter needs no quoting.
            For Each drColoana As DataRow In dtColoane.Select("constraint_object_id = " & dr.Item("object_id").ToString)
                constrangere.ListaColoaneCorespondenta.Add(drColoana.Item("NumeColoana").ToString, drColoana.Item("NumeColoanaParinte").ToString)
            Next

            listaConstrangeri.Add(constrangere)
        Next

        Return listaConstrangeri
    End Function

    ''' <summary>
    ''' Each drop is its own batch with its own USE prefix.
    ''' </summary>
    Private Shared Sub StergereConstrangeri(ByVal listaConstrangeri As List(Of Constrangere), ByVal numeBazaDestinatie As String, ByVal cmm As SqlCommand)
        For Each constrangere As Constrangere In listaConstrangeri
            utilDB.executeNonQuery("USE [" & numeBazaDestinatie & "]" & vbNewLine & _
            "ALTER TABLE [dbo].[" & constrangere.NumeTabel & "] DROP CONSTRAINT [" & constrangere.NumeConstrangere & "]", cmm)
        Next
    End Sub

    ''' <summary>
    ''' Recreates every key under its old name and actions; underscores in the action descriptions
    ''' become spaces, e.g. NO_ACTION gives ON UPDATE NO ACTION and SET_DEFAULT gives SET DEFAULT.
    ''' </summary>
    Private Shared Sub RestaurareConstrangeri(ByVal listaConstrangeri As List(Of Constrangere), ByVal numeBazaDestinatie As String, ByVal cmm As SqlCommand)
        Dim str As String
        For Each constrangere As Constrangere In listaConstrangeri
            Dim strColoane As String = String.Empty
            Dim strColoaneParinte As String = String.Empty
            For Each de As KeyValuePair(Of String, String) In constrangere.ListaColoaneCorespondenta
                ' Both lists come from the same pair in one pass, so the k-th child column matches
                ' the k-th parent column.
                strColoane &= ", [" & de.Key & "]"
                strColoaneParinte &= ", [" & de.Value & "]"
            Next
            Optim.stergeVirgulaInitiala(strColoane)
            Optim.stergeVirgulaInitiala(strColoaneParinte)
            str = "USE [" & numeBazaDestinatie & "]" & vbNewLine & _
            "ALTER TABLE [dbo].[" & constrangere.NumeTabel & "]  WITH NOCHECK ADD  CONSTRAINT [" & constrangere.NumeConstrangere & "] FOREIGN KEY(" & strColoane & ")" & vbNewLine & _
            "REFERENCES [dbo].[" & constrangere.NumeTabelParinte & "] (" & strColoaneParinte & ")" & vbNewLine & _
            "ON UPDATE " & constrangere.ActiuneUpdate.Replace("_", " ") & vbNewLine & _
            "ON DELETE " & constrangere.ActiuneDelete.Replace("_", " ")
            utilDB.executeNonQuery(str, cmm)
        Next

        str = "USE [" & numeBazaDestinatie & "]" & vbNewLine & _
        "SELECT COUNT(*) FROM sys.foreign_keys"
        ' The number of keys now in the copy is compared with the number dropped; a mismatch is
        ' only shown, not raised.
        Dim nr As Integer = Optim.getIntegerValue(utilDB.executeScalar(str, cmm))
        If nr <> listaConstrangeri.Count Then MessageBox.Show("Numarul de relatii create in baza de date (" & nr & ") difera de numarul de relatii sterse (" & listaConstrangeri.Count & ")!", "Eroare BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Reverse iteration of the parent-first list removes children before parents.
    ''' </summary>
    Private Shared Sub RadereInvestitiiDelete(ByVal numeBazaDestinatie As String, ByVal listaTabele As List(Of String), ByRef cmm As SqlCommand)
        Dim i As Integer
        For i = listaTabele.Count - 1 To 0 Step -1
            utilDB.executeNonQuery("DELETE FROM [" & numeBazaDestinatie & "].dbo." & listaTabele(i), cmm)
        Next
    End Sub

    ''' <summary>
    ''' Same reverse order as the DELETE variant; TRUNCATE additionally needs the foreign keys
    ''' already dropped.
    ''' </summary>
    Private Shared Sub RadereInvestitiiTruncate(ByVal numeBazaDestinatie As String, ByVal listaTabele As List(Of String), ByRef cmm As SqlCommand)
        For i As Integer = listaTabele.Count - 1 To 0 Step -1
            utilDB.executeNonQuery("TRUNCATE TABLE [" & numeBazaDestinatie & "].dbo." & listaTabele(i), cmm)
        Next
    End Sub

    ''' <summary>
    ''' Pools are cleared before shrinking; a failure is shown non-modally and swallowed, so it
    ''' neither aborts nor rolls back the copy.
    ''' </summary>
    Private Shared Sub CompactareBD(ByVal numeBazaDestinatie As String, ByRef cmm As SqlCommand)
        Try
            Dim strComCompact As String = "DBCC SHRINKDATABASE(N'" & numeBazaDestinatie & "' )"
            SqlConnection.ClearAllPools()
            utilDB.executeNonQuery(strComCompact, cmm)
        Catch ex As Exception
            MessageBoxNonModal.Show("Eroare la compactare: " & ex.Message & vbNewLine & ex.StackTrace, "Eroare", MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the Structura codes to keep, then walks the tables parent-first, inserting source rows
    ''' that join to rows already in the copy. Example: Deviz rows are taken only where their
    ''' codStructura was copied, and a table keyed on codDeviz only where that Deviz row was copied.
    ''' </summary>
    Private Shared Sub CopiereInvestitiiSelectate(ByVal numeBazaSursa As String, ByVal numeBazaDestinatie As String, ByVal coduriInvestitiiDeAdus As String, ByVal listaTabele As List(Of String), ByRef dtRelatii As DataTable, ByRef cmm As SqlCommand)
        Dim strCom As String = "SELECT     codStructura, 'C' AS Tip" & vbNewLine & _
                    "FROM         Structura" & vbNewLine & _
                    "WHERE     (codParinte IN (0))" & vbNewLine & _
                    "UNION ALL" & vbNewLine & _
                    "SELECT     investitie.codStructura, 'I' AS Tip" & vbNewLine & _
                    "FROM         Structura AS colectie INNER JOIN" & vbNewLine & _
                    "                      Structura AS investitie ON colectie.codStructura = investitie.codParinte" & vbNewLine & _
                    "WHERE     (colectie.codParinte IN (0) AND (colectie.Nivel <> 1 OR colectie.codStructura IN (12, 13, 50, 51, 52))) " & vbNewLine & _
                    "UNION ALL" & vbNewLine & _
                    "SELECT     codStructura, 'I' AS Tip" & vbNewLine & _
                    "FROM         Structura" & vbNewLine & _
                    "WHERE     (codParinte = - 777)"
        Dim dtInvestitiiSursa As New DataTable
        utilDB.FillDataTable(strCom, dtInvestitiiSursa, utilDB.dataBaseConnectionString(numeBazaSursa))

        Dim coduriInvestitiiDeAdusDinSursa As String = String.Empty
        For Each dr As DataRow In dtInvestitiiSursa.Select("Tip = 'I'")
            coduriInvestitiiDeAdusDinSursa &= ", " & dr.Item("codStructura").ToString
        Next
        Optim.stergeVirgulaInitiala(coduriInvestitiiDeAdusDinSursa)

        Dim coduriColectii As String = String.Empty
        For Each dr As DataRow In dtInvestitiiSursa.Select("Tip = 'C'")
            coduriColectii &= ", " & dr.Item("codStructura").ToString
        Next
        Optim.stergeVirgulaInitiala(coduriColectii)

        ' Source-derived investment codes and the caller's codes are merged, and the combined list
        ' goes to UtilInv.getCoduriSubStructuri with a Nivel filter to obtain coduriInv.
        Dim listaCoduri As String = TreeViewSourceDataTable.scoateVirgulele(coduriInvestitiiDeAdusDinSursa & ", " & coduriInvestitiiDeAdus)
        Dim coduriInv As String = UtilInv.getCoduriSubStructuri(listaCoduri, False, True, "Nivel <> " & 1607L)

        ' Full code list for Structura: roots, requested codes, source-derived codes and
        ' coduriInv; any piece may be empty, leaving adjacent commas that pass through
        ' scoateVirgulele.
        Dim strCodStructuraDeAdus As String = coduriColectii & ", " & coduriInvestitiiDeAdus & ", " & coduriInvestitiiDeAdusDinSursa & ", " & coduriInv
        strCodStructuraDeAdus = TreeViewSourceDataTable.scoateVirgulele(strCodStructuraDeAdus)

        For i As Integer = 0 To listaTabele.Count - 1
            Dim numeTabel As String = listaTabele(i)
            Select Case numeTabel
                ' These tables get no insert, so after truncation they stay empty.
                Case "IstoricEditariDevize", "ComparativInvestitiiEchivalenteArticoleDeviz", "ComparativInvestitiiEchivalenteDevize", _
                "ComparativInvestitiiEchivalenteResurse", "ComparativInvestitiiEchivalenteReteta", "ComparativInvestitiiParticularizari", _
                "ComparativInvestitiiRaport", "ComparativInvestitiiStructura", "Link_ComparativInvestitii_ConfiguratiiColoane"
                    strCom = String.Empty
                ' Structura is filtered by the code list; later tables reach it only through joins
                ' on the copied rows.
                Case "Structura"
                    strCom = "INSERT INTO [" & numeBazaDestinatie & "].dbo.Structura" & vbNewLine & _
                    "SELECT     *" & vbNewLine & _
                    "FROM         [" & numeBazaSursa & "].dbo.Structura AS S" & vbNewLine & _
                    "WHERE     (codStructura IN (" & strCodStructuraDeAdus & "))"
                ' D.* and T.* copy whole rows, relying on the copy having the source's column
                ' layout, which holds because it is a duplicate.
                Case "Deviz", "Decont"
                    strCom = "INSERT INTO [" & numeBazaDestinatie & "].dbo." & numeTabel & vbNewLine & _
                        "SELECT     D.*" & vbNewLine & _
                        "FROM         [" & numeBazaSursa & "].dbo." & numeTabel & " AS D INNER JOIN" & vbNewLine & _
                        "                      [" & numeBazaDestinatie & "].dbo.Structura AS S ON D.codStructura = S.codStructura"
                ' Filtered through the predecessor deviz column rather than a codDeviz column.
                Case "PrecedentaGrupResursa"
                    strCom = "INSERT INTO [" & numeBazaDestinatie & "].dbo.PrecedentaGrupResursa" & vbNewLine & _
                        "SELECT     T.*" & vbNewLine & _
                        "FROM         [" & numeBazaSursa & "].dbo.PrecedentaGrupResursa AS T INNER JOIN" & vbNewLine & _
                        "                      [" & numeBazaDestinatie & "].dbo.Deviz AS D ON T.codDevizPredecesor = D.codDeviz"
                Case "PrecedentaGrupResursaDecont"
                    strCom = "INSERT INTO [" & numeBazaDestinatie & "].dbo.PrecedentaGrupResursaDecont" & vbNewLine & _
                        "SELECT     T.*" & vbNewLine & _
                        "FROM         [" & numeBazaSursa & "].dbo.PrecedentaGrupResursaDecont AS T INNER JOIN" & vbNewLine & _
                        "                      [" & numeBazaDestinatie & "].dbo.Decont AS D ON T.codDecontPredecesor = D.codDecont"
                ' Otherwise the join parent is picked from dtRelatii by the first referenced
                ' column found, in the order codDecont, codDeviz, codStructura,
                ' codSablonDevizGeneral, codDevizGeneral; a table with keys to both Decont and
                ' Structura joins on Decont only.
                Case Else
                    Dim strFiltruNT As String = "NumeTabel = '" & numeTabel & "'"
                    Dim strFiltruProgresivNT As String = strFiltruNT & " AND NumeColoanaParinte = 'codDecont'"
                    Dim dr() As DataRow = dtRelatii.Select(strFiltruProgresivNT)
                    If dr.Length > 0 Then
                        ' Joins on a child column literally named codDecont, whatever the key's
                        ' own column is called.
                        strCom = "INSERT INTO [" & numeBazaDestinatie & "].dbo." & numeTabel & vbNewLine & _
                            "SELECT     T.*" & vbNewLine & _
                            "FROM         [" & numeBazaSursa & "].dbo." & numeTabel & " AS T INNER JOIN" & vbNewLine & _
                            "                      [" & numeBazaDestinatie & "].dbo.Decont AS D ON T.codDecont = D.codDecont"
                    Else
                        strFiltruProgresivNT = strFiltruNT & " AND NumeColoanaParinte IN ('codDeviz')"
                        dr = dtRelatii.Select(strFiltruProgresivNT)
                        If dr.Length > 0 Then
                            strCom = "INSERT INTO [" & numeBazaDestinatie & "].dbo." & numeTabel & vbNewLine & _
                                                "SELECT     T.*" & vbNewLine & _
                                                "FROM         [" & numeBazaSursa & "].dbo." & numeTabel & " AS T INNER JOIN" & vbNewLine & _
                                                "                      [" & numeBazaDestinatie & "].dbo.Deviz AS D ON T.codDeviz = D.codDeviz"
                        Else
                            strFiltruProgresivNT = strFiltruNT & " AND NumeColoanaParinte = 'codStructura'"
                            dr = dtRelatii.Select(strFiltruProgresivNT)
                            If dr.Length > 0 Then
                                ' The child column here comes from the key row dr(0), so a
                                ' differently named column referencing codStructura also works;
                                ' with several such keys only the first is used.
                                strCom = "INSERT INTO [" & numeBazaDestinatie & "].dbo." & numeTabel & vbNewLine & _
                                                "SELECT     T.*" & vbNewLine & _
                                                "FROM         [" & numeBazaSursa & "].dbo." & numeTabel & " AS T INNER JOIN" & vbNewLine & _
                                                "                      [" & numeBazaDestinatie & "].dbo.Structura AS S ON T." & dr(0).Item("NumeColoana").ToString & " = S.codStructura"

                                ' Also requires the dossier row to be present in the copy already.
                                If numeTabel = "Link_DosarRaportare_Structura" Then
                                    strCom &= " INNER JOIN" & vbNewLine & _
                                        "[" & numeBazaDestinatie & "].dbo.DosarRaportare ON T.codDosarRaportare = [" & numeBazaDestinatie & "].dbo.DosarRaportare.codDosarRaportare"
                                End If
                            Else
                                strFiltruProgresivNT = strFiltruNT & " AND NumeColoanaParinte = 'codSablonDevizGeneral'"
                                dr = dtRelatii.Select(strFiltruProgresivNT)

                                If dr.Length > 0 Then
                                    strCom = "INSERT INTO [" & numeBazaDestinatie & "].dbo." & numeTabel & vbNewLine & _
                                       "SELECT     T.*" & vbNewLine & _
                                       "FROM         [" & numeBazaSursa & "].dbo." & numeTabel & " AS T INNER JOIN" & vbNewLine & _
                                       "                      [" & numeBazaDestinatie & "].dbo.SablonDevizGeneral AS S ON T." & dr(0).Item("NumeColoana").ToString & " = S.codSablonDevizGeneral"
                                Else
                                    strFiltruProgresivNT = strFiltruNT & " AND NumeColoanaParinte = 'codDevizGeneral'"
                                    dr = dtRelatii.Select(strFiltruProgresivNT)

                                    If dr.Length > 0 Then
                                        strCom = "INSERT INTO [" & numeBazaDestinatie & "].dbo." & numeTabel & vbNewLine & _
                                           "SELECT     T.*" & vbNewLine & _
                                           "FROM         [" & numeBazaSursa & "].dbo." & numeTabel & " AS T INNER JOIN" & vbNewLine & _
                                           "                      [" & numeBazaDestinatie & "].dbo.StructuraSablonDevizGeneral" & vbTab & "AS S ON T." & dr(0).Item("NumeColoana").ToString & " = S.codDevizGeneral"
                                    Else

                                        ' Tables whose parent column is codComparativ are skipped
                                        ' without a message; any other parent column shows the
                                        ' error, and either way the table stays empty.
                                        strFiltruProgresivNT = strFiltruNT & " AND NumeColoanaParinte = 'codComparativ'"
                                        dr = dtRelatii.Select(strFiltruProgresivNT)
                                        If dr.Length = 0 Then
                                            MessageBox.Show("Tabel neadus: " & numeTabel & ". Cod parinte nu a fost identificat intre cei standard", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End If
                                        strCom = String.Empty
                                    End If
                                End If
                            End If
                        End If
                    End If
            End Select

            ' An empty strCom means the table is skipped.
            If Not String.IsNullOrEmpty(strCom) Then utilDB.executeNonQuery(strCom, cmm)
        Next
    End Sub

#End Region
End Class
