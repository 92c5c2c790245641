' Four database upgrade steps of updateDBClient. Each builds T-SQL text and runs it statement by
' statement through executeNonQuery, storing the return value in the shared _NrLiniiAfectate
' field, so each call overwrites it and only the last statement's count remains. One step rebuilds
' and seeds the user, security-group and access-right tables, and another copies Denumire into
' empty DenumireAlternativa values. A third creates machine groups and fills them from the first
' word of each Utilaj name through the shared _cmm command. The last replaces addUtilaj and adds
' price-indexing procedures that use the group tables, so the group step must already have run on
' the database.
Option Compare Text

Partial Public Class updateDBClient

    ''' <summary>
    ''' Drops and recreates the whole user and security schema, so any users, groups and rights
    ''' already stored in these tables are lost each time it runs. Nothing here wraps the statements
    ''' in a transaction, so if one fails, the statements before it stay applied.
    ''' </summary>
    Private Sub sesiunea_000_0073____000_0074_Brarito_GestiuneUtilizatori()
        Dim strSql As String 
        ' Foreign keys are dropped before any table, because SQL Server refuses to drop a table
        ' that another table's foreign key still references. Each statement is guarded by an
        ' existence check in sys.foreign_keys or sys.objects, so the drops succeed on a database
        ' where some or none of these objects exist yet.
        strSql = "IF  EXISTS (SELECT * FROM sys.foreign_keys WHERE object_id = OBJECT_ID(N'[dbo].[FK_GrupuriSecuritateAtribuite_GrupuriSecuritate]') AND parent_object_id = OBJECT_ID(N'[dbo].[GrupuriSecuritateAtribuite]'))" & vbCrLf & _
                "ALTER TABLE [dbo].[GrupuriSecuritateAtribuite] DROP CONSTRAINT [FK_GrupuriSecuritateAtribuite_GrupuriSecuritate]" 
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "IF  EXISTS (SELECT * FROM sys.foreign_keys WHERE object_id = OBJECT_ID(N'[dbo].[FK_GrupuriSecuritateAtribuite_Utilizatori]') AND parent_object_id = OBJECT_ID(N'[dbo].[GrupuriSecuritateAtribuite]'))" & vbCrLf & _
                    "ALTER TABLE [dbo].[GrupuriSecuritateAtribuite] DROP CONSTRAINT [FK_GrupuriSecuritateAtribuite_Utilizatori]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' The two link tables go first. Once their constraints and the tables themselves are gone,
        ' nothing references Utilizatori, GrupuriSecuritate or DrepturiAcces, and those can be
        ' dropped in any order. The type N'U' filter matches user tables only.
        strSql = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[GrupuriSecuritateAtribuite]') AND type in (N'U'))" & vbCrLf & _
                    "DROP TABLE [dbo].[GrupuriSecuritateAtribuite]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "IF  EXISTS (SELECT * FROM sys.foreign_keys WHERE object_id = OBJECT_ID(N'[dbo].[FK_DrepturiAccesAtribuite_DrepturiAcces]') AND parent_object_id = OBJECT_ID(N'[dbo].[DrepturiAccesAtribuite]'))" & vbCrLf & _
                    "ALTER TABLE [dbo].[DrepturiAccesAtribuite] DROP CONSTRAINT [FK_DrepturiAccesAtribuite_DrepturiAcces]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "IF  EXISTS (SELECT * FROM sys.foreign_keys WHERE object_id = OBJECT_ID(N'[dbo].[FK_DrepturiAccesAtribuite_GrupuriSecuritate]') AND parent_object_id = OBJECT_ID(N'[dbo].[DrepturiAccesAtribuite]'))" & vbCrLf & _
                    "ALTER TABLE [dbo].[DrepturiAccesAtribuite] DROP CONSTRAINT [FK_DrepturiAccesAtribuite_GrupuriSecuritate]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[DrepturiAccesAtribuite]') AND type in (N'U'))" & vbCrLf & _
                    "DROP TABLE [dbo].[DrepturiAccesAtribuite]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' The three parent tables carry no foreign keys of their own in this schema, so only the
        ' table drops are needed for them.
        strSql = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[Utilizatori]') AND type in (N'U'))" & vbCrLf & _
                    "DROP TABLE [dbo].[Utilizatori]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[GrupuriSecuritate]') AND type in (N'U'))" & vbCrLf & _
                    "DROP TABLE [dbo].[GrupuriSecuritate]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[DrepturiAcces]') AND type in (N'U'))" & vbCrLf & _
                    "DROP TABLE [dbo].[DrepturiAcces]"
        _NrLiniiAfectate = executeNonQuery(strSql)

        ' Parent tables are created before the link tables so the foreign keys added afterwards
        ' have targets. Every Id is IDENTITY(1,1) on a freshly created table, so the seed rows
        ' below get ids 1, 2 and so on in insert order, and the hard-coded ids in the link inserts
        ' rely on that.
        strSql = "CREATE TABLE [dbo].[Utilizatori](" & vbCrLf & _
                    vbTab & "[Id] [int] IDENTITY(1,1) NOT NULL," & vbCrLf & _
                    vbTab & "[User] [varchar](50) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
                    vbTab & "[Parola] [varchar](50) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
                    vbTab & "[Prenume] [varchar](50) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
                    vbTab & "[Nume] [varchar](50) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
                " CONSTRAINT [PK_Utilizatori] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "(" & vbCrLf & _
                vbTab & "[Id] ASC" & vbCrLf & _
                ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                ") ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "CREATE TABLE [dbo].[GrupuriSecuritate](" & vbCrLf & _
                    vbTab & "[ID] [int] IDENTITY(1,1) NOT NULL," & vbCrLf & _
                    vbTab & "[Nume] [varchar](50) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
                    vbTab & "[NumeAfisat] [varchar](50) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
             " CONSTRAINT [PK_GrupuriSecuritate] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "(" & vbCrLf & _
                vbTab & "[ID] ASC" & vbCrLf & _
                ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                ") ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "CREATE TABLE [dbo].[DrepturiAcces](" & vbCrLf & _
                    vbTab & "[ID] [int] IDENTITY(1,1) NOT NULL," & vbCrLf & _
                    vbTab & "[DreptAcces] [varchar](50) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
                 " CONSTRAINT [PK_DreptAcces] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "(" & vbCrLf & _
                vbTab & "[ID] ASC" & vbCrLf & _
                ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                ") ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' Both id columns are nullable, so an assignment row may lack either side; the foreign
        ' keys only check values that are present.
        strSql = "CREATE TABLE [dbo].[GrupuriSecuritateAtribuite](" & vbCrLf & _
                    vbTab & "[ID] [int] IDENTITY(1,1) NOT NULL," & vbCrLf & _
                    vbTab & "[IdUtilizator] [int] NULL," & vbCrLf & _
                    vbTab & "[IdGrupuriSecuritate] [int] NULL," & vbCrLf & _
            " CONSTRAINT [PK_GrupuriSecuritateAtribuite] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "(" & vbCrLf & _
                vbTab & "[ID] ASC" & vbCrLf & _
                ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                ") ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' WITH CHECK validates existing rows when the key is added, but the table was just created
        ' and is empty, so nothing is rejected. The CHECK CONSTRAINT statement that follows leaves
        ' the key enabled for later inserts and updates.
        strSql = "ALTER TABLE [dbo].[GrupuriSecuritateAtribuite]  WITH CHECK ADD  CONSTRAINT [FK_GrupuriSecuritateAtribuite_GrupuriSecuritate] FOREIGN KEY([IdGrupuriSecuritate])" & vbCrLf & _
                "REFERENCES [dbo].[GrupuriSecuritate] ([ID])"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "ALTER TABLE [dbo].[GrupuriSecuritateAtribuite] CHECK CONSTRAINT [FK_GrupuriSecuritateAtribuite_GrupuriSecuritate]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "ALTER TABLE [dbo].[GrupuriSecuritateAtribuite]  WITH CHECK ADD  CONSTRAINT [FK_GrupuriSecuritateAtribuite_Utilizatori] FOREIGN KEY([IdUtilizator])" & vbCrLf & _
                "REFERENCES [dbo].[Utilizatori] ([Id])"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "ALTER TABLE [dbo].[GrupuriSecuritateAtribuite] CHECK CONSTRAINT [FK_GrupuriSecuritateAtribuite_Utilizatori]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' Created only after GrupuriSecuritate and DrepturiAcces exist, since the two keys added
        ' next reference them.
        strSql = "CREATE TABLE [dbo].[DrepturiAccesAtribuite](" & vbCrLf & _
                    vbTab & "[ID] [int] IDENTITY(1,1) NOT NULL," & vbCrLf & _
                    vbTab & "[IdGrupuriSecuritate] [int] NULL," & vbCrLf & _
                    vbTab & "[IdDrepturiAcces] [int] NULL," & vbCrLf & _
            " CONSTRAINT [PK_DrepturiAccesAtribuite] PRIMARY KEY CLUSTERED " & vbCrLf & _
                "(" & vbCrLf & _
                vbTab & "[ID] ASC" & vbCrLf & _
                ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                ") ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' WITH NOCHECK skips validation of existing rows, which makes no difference on the empty
        ' new table. The CHECK CONSTRAINT after it enables the key, so the seed inserts below are
        ' still checked against DrepturiAcces and GrupuriSecuritate.
        strSql = "ALTER TABLE [dbo].[DrepturiAccesAtribuite]  WITH NOCHECK ADD  CONSTRAINT [FK_DrepturiAccesAtribuite_DrepturiAcces] FOREIGN KEY([IdDrepturiAcces])" & vbCrLf & _
                "REFERENCES [dbo].[DrepturiAcces] ([ID])"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "ALTER TABLE [dbo].[DrepturiAccesAtribuite] CHECK CONSTRAINT [FK_DrepturiAccesAtribuite_DrepturiAcces]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "ALTER TABLE [dbo].[DrepturiAccesAtribuite]  WITH NOCHECK ADD  CONSTRAINT [FK_DrepturiAccesAtribuite_GrupuriSecuritate] FOREIGN KEY([IdGrupuriSecuritate])" & vbCrLf & _
                "REFERENCES [dbo].[GrupuriSecuritate] ([ID])"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "ALTER TABLE [dbo].[DrepturiAccesAtribuite] CHECK CONSTRAINT [FK_DrepturiAccesAtribuite_GrupuriSecuritate]"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' Seed data follows the parent rows the foreign keys point at. The user and groups are
        ' inserted before the assignment rows that reference them; otherwise the enabled keys
        ' would reject the assignments.
        strSql = "INSERT INTO [dbo].[Utilizatori]" & vbCrLf & _
                "           ([User]" & vbCrLf & _
                "           ,[Parola]" & vbCrLf & _
                "           ,[Prenume]" & vbCrLf & _
                "           ,[Nume])" & vbCrLf & _
                "     VALUES" & vbCrLf & _
                "           ('admin'" & vbCrLf & _
                "           ,'admin'" & vbCrLf & _
                "           ,''" & vbCrLf & _
                "           ,'')"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' With identity starting at 1, 'Administrator' receives ID 1 and 'Utilizator' ID 2.
        ' Inserting these in the other order would swap the ids the link rows below refer to.
        strSql = "INSERT INTO [dbo].[GrupuriSecuritate]" & vbCrLf & _
                "           ([Nume]" & vbCrLf & _
                "           ,[NumeAfisat])" & vbCrLf & _
                "     VALUES" & vbCrLf & _
                "           ('Administrator'" & vbCrLf & _
                "           ,'Administrator')"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "INSERT INTO [dbo].[GrupuriSecuritate]" & vbCrLf & _
                "           ([Nume]" & vbCrLf & _
                "           ,[NumeAfisat])" & vbCrLf & _
                "     VALUES" & vbCrLf & _
                "           ('Utilizator'" & vbCrLf & _
                "           ,'Utilizator')"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' Likewise 'Administrare baze de date' becomes ID 1 and 'Administrare conturi' ID 2 in
        ' DrepturiAcces.
        strSql = "INSERT INTO [dbo].[DrepturiAcces]" & vbCrLf & _
                "           ([DreptAcces])" & vbCrLf & _
                "     VALUES" & vbCrLf & _
                "           ('Administrare baze de date')"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "INSERT INTO [dbo].[DrepturiAcces]" & vbCrLf & _
                "           ([DreptAcces])" & vbCrLf & _
                "     VALUES" & vbCrLf & _
                "           ('Administrare conturi')"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' Links user 1, the single seeded user, to group 1, which is 'Administrator' by the insert
        ' order above.
        strSql = "INSERT INTO [dbo].[GrupuriSecuritateAtribuite]" & vbCrLf & _
                "           ([IdUtilizator]" & vbCrLf & _
                "           ,[IdGrupuriSecuritate])" & vbCrLf & _
                "     VALUES" & vbCrLf & _
                "           (1" & vbCrLf & _
                "           ,1)"
        _NrLiniiAfectate = executeNonQuery(strSql)
        ' These two rows give group 2 ('Utilizator' by the insert order above) access rights 1 and
        ' 2; group 1 gets no row in DrepturiAccesAtribuite.
        strSql = "INSERT INTO [dbo].[DrepturiAccesAtribuite]" & vbCrLf & _
                "           ([IdGrupuriSecuritate]" & vbCrLf & _
                "           ,[IdDrepturiAcces])" & vbCrLf & _
                "     VALUES" & vbCrLf & _
                "           (2" & vbCrLf & _
                "           ,1)"
        _NrLiniiAfectate = executeNonQuery(strSql)
        strSql = "INSERT INTO [dbo].[DrepturiAccesAtribuite]" & vbCrLf & _
                "           ([IdGrupuriSecuritate]" & vbCrLf & _
                "           ,[IdDrepturiAcces])" & vbCrLf & _
                "     VALUES" & vbCrLf & _
                "           (2" & vbCrLf & _
                "           ,2)"
        _NrLiniiAfectate = executeNonQuery(strSql)

    End Sub

    ''' <summary>
    ''' Fills DenumireAlternativa from Denumire in Resursa and GrupResursa wherever it is NULL or
    ''' empty, leaving rows that already have a value unchanged. Running it again therefore only
    ''' touches rows emptied since. A NULL Denumire copies NULL, so such rows still match the filter
    ''' afterwards.
    ''' </summary>
    Private Sub sesiunea_000_0074____000_0075_Galrilor_DenumireAlternativa()
        Dim strSql As String = ""
        strSql = "UPDATE Resursa SET DenumireAlternativa = Denumire " & _
                 "WHERE DenumireAlternativa IS NULL OR DenumireAlternativa = ''"
        _NrLiniiAfectate = executeNonQuery(strSql)

        ' Same rule for the group table; the two updates are independent and may run in either
        ' order.
        strSql = "UPDATE GrupResursa SET DenumireAlternativa = Denumire " & _
                 "WHERE DenumireAlternativa IS NULL OR DenumireAlternativa = ''"
        _NrLiniiAfectate = executeNonQuery(strSql)
    End Sub


    ''' <summary>
    ''' Creates the machine-group tables and assigns every Utilaj to a group named after the first
    ''' word of its Denumire. The CREATE statements have no existence guard, so this step expects
    ''' neither table to exist yet. It also expects Utilaj with its codUtilaj column to be present
    ''' for the foreign key.
    ''' </summary>
    Private Sub sesiunea_000_0075____000_0076_Brarito_GrupeUtilaje()
        Dim strCmd As String
        ' codGrupUtilaj is bigint without IDENTITY, so the code inserts explicit numbers; below
        ' they are 1, 2, 3 in the order of the group list.
        strCmd = "CREATE TABLE [dbo].[GrupUtilaj](" & vbCrLf & _
                 vbTab & "[codGrupUtilaj] [bigint] NOT NULL," & vbCrLf & _
                 vbTab & "[Denumire] [varchar](255) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
                 " CONSTRAINT [PK_GrupUtilaj] PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "(" & vbCrLf & _
                 vbTab & "[codGrupUtilaj] ASC" & vbCrLf & _
                 ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                 ") ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strCmd)

        ' The primary key is codUtilaj alone, so a machine can belong to at most one group, and a
        ' second link row for the same machine fails. codGrupUtilaj may be NULL, which leaves a
        ' machine linked to no group.
        strCmd = "CREATE TABLE [dbo].[Link_Utilaj_GrupUtilaj](" & vbCrLf & _
                 vbTab & "[codGrupUtilaj] [bigint] NULL," & vbCrLf & _
                 vbTab & "[codUtilaj] [bigint] NOT NULL," & vbCrLf & _
                 " CONSTRAINT [PK_Link_Utilaj_GrupUtilaj] PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "(" & vbCrLf & _
                 vbTab & "[codUtilaj] ASC" & vbCrLf & _
                 ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                 ") ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strCmd)

        ' This key is enabled before any rows exist, so each group row must be inserted before its
        ' link rows; the loop below does that by inserting the group first and then its machines.
        strCmd = "ALTER TABLE [dbo].[Link_Utilaj_GrupUtilaj]  WITH CHECK ADD  CONSTRAINT [FK_Link_Utilaj_GrupUtilaj_GrupUtilaj] FOREIGN KEY([codGrupUtilaj])" & vbCrLf & _
                 "REFERENCES [dbo].[GrupUtilaj] ([codGrupUtilaj])"
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE [dbo].[Link_Utilaj_GrupUtilaj] CHECK CONSTRAINT [FK_Link_Utilaj_GrupUtilaj_GrupUtilaj]"
        _NrLiniiAfectate = executeNonQuery(strCmd)
        ' With cascading on this key, deleting a Utilaj deletes its link row, and changing its
        ' codUtilaj updates the link. The key to GrupUtilaj has no cascade, so deleting a group
        ' that still has links is refused.
        strCmd = "ALTER TABLE [dbo].[Link_Utilaj_GrupUtilaj]  WITH CHECK ADD  CONSTRAINT [FK_Link_Utilaj_GrupUtilaj_Utilaj] FOREIGN KEY([codUtilaj])" & vbCrLf & _
                 "REFERENCES [dbo].[Utilaj] ([codUtilaj])" & vbCrLf & _
                 "ON UPDATE CASCADE" & vbCrLf & _
                 "ON DELETE CASCADE"
        _NrLiniiAfectate = executeNonQuery(strCmd)
        strCmd = "ALTER TABLE [dbo].[Link_Utilaj_GrupUtilaj] CHECK CONSTRAINT [FK_Link_Utilaj_GrupUtilaj_Utilaj]"
        _NrLiniiAfectate = executeNonQuery(strCmd)


        ' The adapter and both tables reuse the shared _cmm command. Changing _cmm.CommandText
        ' before each Fill is what selects the query that runs.
        Dim dataAdapter As SqlClient.SqlDataAdapter
        Dim tblUtilaje As DataTable
        Dim tblGrupe As DataTable
        Dim row As DataRow

        tblUtilaje = New DataTable
        tblGrupe = New DataTable

        ' Takes the text up to and including the first space, or the whole name if it has none.
        ' For 'Excavator pe senile', CHARINDEX returns 10 and SUBSTRING(…,1,10) gives 'Excavator '
        ' with its trailing space, while 'Buldozer' stays 'Buldozer'. SQL Server ignores trailing
        ' spaces when comparing, so DISTINCT puts both forms of a word into one group.
        strCmd = "select distinct case when charindex(' ', denumire) = 0 then denumire else " & _
                 "substring(denumire, 1, charindex(' ', denumire)) end  as Denumire from " & _
                 "Utilaj order by Denumire"
        _cmm.CommandText = strCmd

        dataAdapter = New SqlClient.SqlDataAdapter(_cmm)
        ' Returns one row per distinct first word, sorted by the computed name under the column
        ' collation. Group codes therefore follow that order: 'Autogreder ' and 'Buldozer ' would
        ' get 2 and 3 once 'Diverse' takes 1.
        dataAdapter.Fill(tblGrupe)


        ' 'Diverse' is inserted at index 0, ahead of the names read from Utilaj, so it becomes
        ' group 1 and the first-word groups are numbered from 2. Column 0 is the only column,
        ' Denumire.
        row = tblGrupe.NewRow()
        row(0) = "Diverse"
        tblGrupe.Rows.InsertAt(row, 0)

        ' i is the group code written for the current row, and the same value links that group's
        ' machines. It advances once per group row, so each code is the row's position plus one.
        Dim i As Integer = 1
        For Each r As DataRow In tblGrupe.Rows
            ' Single quotes are doubled so a name containing an apostrophe stays one SQL string
            ' literal; d'or is sent as d''or.
            strCmd = "insert into GrupUtilaj(codGrupUtilaj, Denumire) values (" & i & ", '" & _
                    r("Denumire").ToString.Replace("'", "''") & "')"
            _NrLiniiAfectate = executeNonQuery(strCmd)

            ' DataTable.Fill appends to existing rows. Without this clear, the machines of every
            ' earlier group would be inserted again under the current code and break the codUtilaj
            ' primary key.
            tblUtilaje.Rows.Clear()

            ' Uses the same first-word expression as the group query, so the machines that
            ' produced this group name are the ones selected. For 'Diverse', only machines whose
            ' first word compares equal to 'Diverse' match.
            strCmd = "select codUtilaj from Utilaj where case when charindex(' ', denumire) = 0 then denumire else " & _
                      "substring(denumire, 1, charindex(' ', denumire)) end = '" & _
                      r("Denumire").ToString.Replace("'", "''") & "'"
            _cmm.CommandText = strCmd
            dataAdapter.SelectCommand = _cmm
            ' The adapter runs whatever text _cmm carries at this moment; the assignment above
            ' points SelectCommand at the same command object it already used.
            dataAdapter.Fill(tblUtilaje)

            ' codUtilaj is concatenated as its ToString text, and the current group code i is
            ' written beside it in every link row.
            For Each r2 As DataRow In tblUtilaje.Rows
                strCmd = "insert into Link_Utilaj_GrupUtilaj (codGrupUtilaj, codUtilaj) VALUES (" & i & ", " & r2("codUtilaj").ToString _
                         & ")"
                _NrLiniiAfectate = executeNonQuery(strCmd)
            Next
            i = i + 1
        Next
    End Sub


    ''' <summary>
    ''' Replaces addUtilaj and creates the two procedures that raise reference prices by a
    ''' percentage. ALTER needs the procedure to exist, and the two CREATE statements fail if their
    ''' procedures already exist, so the step runs once per database, after the group step.
    ''' </summary>
    Private Sub sesiunea_000_0076____000_0077_Brarito_ProceduriIndexarePreturiResurse()
        Dim strSql As String

        ' ALTER PROCEDURE needs addUtilaj to exist already. After this step it also needs
        ' @codGrupUtilaj and adds the new machine to that group. It returns the new codUtilaj, or
        ' -1 when no CAEN row is named 'Utilaj ' + @Tip or indiceCAEN has no row for that code on the
        ' reference day, in which case nothing is inserted. New
        ' machine and price codes are taken above 50000000: the first is 50000001, and after that
        ' the current maximum plus one, so 50000007 is followed by 50000008. The stored Pret449 is
        ' the price in lei divided by the product of the four indices over 1e8. For example,
        ' indices whose product is 2e8 give a divisor of 2, so 1000 lei becomes 500. A euro price
        ' is first multiplied by the latest CursEuro rate dated on or before @Data. The indiceCAEN
        ' row of the reference day gives the current index, and its PrefixData replaces the prefix
        ' read from Versiune.
        ' Two price rows are written. The first is at the reference date and carries that prefix.
        ' The second is at @Data with prefix 0, moved one day later when @Data falls on the
        ' reference day, so the two rows never share a date.
        strSql = "ALTER PROCEDURE [dbo].[addUtilaj] " & vbCrLf & _
                 vbTab & "@Denumire VarChar(255), " & vbCrLf & _
                 "    @UM VarChar(255), " & vbCrLf & _
                 "    @Tip VarChar(255), " & vbCrLf & _
                 "    @Consum FLOAT = null , " & vbCrLf & _
                 "    @codEx VarChar(255) = null, " & vbCrLf & _
                 vbTab & "@PretManopera FLOAT = null, " & vbCrLf & _
                 vbTab & "@AlteCheltuieli FLOAT = null, " & vbCrLf & _
                 vbTab & "@Pret FLOAT, " & vbCrLf & _
                 vbTab & "@Moneda VarChar(255), " & vbCrLf & _
                 "    @Data DateTime," & vbCrLf & _
        vbTab & "@codGrupUtilaj Integer" & vbCrLf & _
                 "AS " & vbCrLf & _
                 "BEGIN " & vbCrLf & _
                 vbTab & " " & vbCrLf & _
                 vbTab & "SET NOCOUNT ON; " & vbCrLf & _
                 vbTab & "DECLARE @codUtilaj int " & vbCrLf & _
                 vbTab & "DECLARE @codPret int " & vbCrLf & _
                 vbTab & "DECLARE @codPretRef int " & vbCrLf & _
                 vbTab & "DECLARE @prefixPretRef int " & vbCrLf & _
                 vbTab & "DECLARE @dataPretRef datetime " & vbCrLf & _
                 vbTab & "DECLARE @indice90_92 FLOAT " & vbCrLf & _
                 vbTab & "DECLARE @indice92_97 FLOAT " & vbCrLf & _
                 vbTab & "DECLARE @indice97_2000 FLOAT " & vbCrLf & _
                 vbTab & "DECLARE @indiceCurent FLOAT " & vbCrLf & _
                 vbTab & "DECLARE @Pret449 FLOAT " & vbCrLf & _
                 vbTab & "DECLARE @codCAEN int " & vbCrLf & _
                 vbTab & "DECLARE @pretLei FLOAT " & vbCrLf & _
                 vbTab & "DECLARE @cursEuro FLOAT " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & "SELECT @codUtilaj = MAX(codUtilaj) FROM Utilaj " & vbCrLf & _
                 vbTab & "WHERE codUtilaj > 50000000 " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & "IF @codUtilaj IS NULL " & vbCrLf & _
                 vbTab & vbTab & "SET @codUtilaj = 50000001 " & vbCrLf & _
                 vbTab & "ELSE " & vbCrLf & _
                 vbTab & vbTab & "SET @codUtilaj = @codUtilaj + 1 " & vbCrLf & _
                 vbTab & " " & vbCrLf & _
                 vbTab & "SELECT @codCAEN=codCAEN, @indice90_92=[90-92], @indice92_97=[92-97], " & vbCrLf & _
                 vbTab & vbTab & "@indice97_2000 = [97-2000] FROM CAEN WHERE Denumire='Utilaj ' + @Tip " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & "IF @codCAEN IS NOT NULL " & vbCrLf & _
                 vbTab & "BEGIN " & vbCrLf & _
                 vbTab & vbTab & "SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef FROM Versiune " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & vbTab & "SELECT @indiceCurent = Valoare, @prefixPretRef = PrefixData FROM indiceCAEN  " & vbCrLf & _
                 vbTab & vbTab & "WHERE DATEDIFF(day,Data,@dataPretRef)=0 AND codCAEN = @codCAEN " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & vbTab & "IF @indiceCurent IS NULL " & vbCrLf & _
                 vbTab & vbTab & "BEGIN " & vbCrLf & _
                 vbTab & vbTab & vbTab & "SELECT -1 " & vbCrLf & _
                 vbTab & vbTab & vbTab & "RETURN " & vbCrLf & _
                 vbTab & vbTab & "END " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & vbTab & "SET @pretLei = @Pret " & vbCrLf & _
                 vbTab & vbTab & "IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
                 vbTab & vbTab & "BEGIN " & vbCrLf & _
                 vbTab & vbTab & vbTab & "SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
                 vbTab & vbTab & vbTab & "SET @pretLei = @pretLei * @cursEuro " & vbCrLf & _
                 vbTab & vbTab & "END " & vbCrLf & _
                 vbTab & vbTab & " " & vbCrLf & _
                 vbTab & vbTab & "SET @pret449= @pretLei/(@indice90_92*@indice92_97*@indice97_2000*@indiceCurent/1e8) " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & vbTab & "INSERT INTO Utilaj(codUtilaj, codEx, ConsumCarburant, Denumire, Pret449, pretAlteChelt, pretManopera, Tip, UM) " & vbCrLf & _
                 vbTab & vbTab & "VALUES(@codUtilaj, @codEx, @Consum, @Denumire, @Pret449, @AlteCheltuieli, @PretManopera, @Tip, @UM) " & vbCrLf & _
                 vbTab & vbTab & " " & vbCrLf & _
                 vbTab & vbTab & "SELECT @codPretRef = MAX(codPretUtilaj) FROM PretUtilaj  " & vbCrLf & _
                 vbTab & vbTab & "WHERE codPretUtilaj > 50000000 " & vbCrLf & _
                 vbTab & " " & vbCrLf & _
                 vbTab & vbTab & "IF @codPretRef IS NULL " & vbCrLf & _
                 vbTab & vbTab & vbTab & "SET @codPretRef = 50000001 " & vbCrLf & _
                 vbTab & vbTab & "ELSE " & vbCrLf & _
                 vbTab & vbTab & vbTab & "SET @codPretRef = @codPretRef + 1 " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
                 vbTab & vbTab & "VALUES (@codUtilaj, @codPretRef, @dataPretRef, @Moneda, @Pret, @prefixPretRef) " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & vbTab & "SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj  " & vbCrLf & _
                 vbTab & vbTab & "WHERE codPretUtilaj > 50000000 " & vbCrLf & _
                 vbTab & " " & vbCrLf & _
                 vbTab & vbTab & "DECLARE @difDate int " & vbCrLf & _
                 vbTab & vbTab & "SET @difDate = DATEDIFF(day,@dataPretRef, @Data) " & vbCrLf & _
                 vbTab & vbTab & "IF @difDate = 0 " & vbCrLf & _
                 vbTab & vbTab & vbTab & "SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & vbTab & "IF @codPret IS NULL " & vbCrLf & _
                 vbTab & vbTab & vbTab & "SET @codPret = 50000001 " & vbCrLf & _
                 vbTab & vbTab & "ELSE " & vbCrLf & _
                 vbTab & vbTab & vbTab & "SET @codPret = @codPretRef + 1 " & vbCrLf & _
                 " " & vbCrLf & _
                 vbTab & vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
                 vbTab & vbTab & "VALUES (@codUtilaj, @codPret, @Data, @Moneda, @Pret, 0)  " & vbCrLf & vbCrLf & _
        vbTab & vbTab & "INSERT INTO Link_Utilaj_GrupUtilaj (codGrupUtilaj, codUtilaj) " & vbCrLf & _
        vbTab & vbTab & "VALUES (@codGrupUtilaj, @codUtilaj)" & vbCrLf & _
                 vbTab & vbTab & " " & vbCrLf & _
                 vbTab & vbTab & "SELECT @codUtilaj " & vbCrLf & _
                 vbTab & "END " & vbCrLf & _
                 vbTab & "ELSE " & vbCrLf & _
                 vbTab & vbTab & "SELECT -1 " & vbCrLf & _
                 "END "
        ' The procedure reports its outcome as a one-row SELECT holding the new code or -1, not as
        ' a RETURN value, so callers must read the result set. The second price code is
        ' @codPretRef + 1: with a reference row at 50000008, the dated row gets 50000009.
        _NrLiniiAfectate = executeNonQuery(strSql)

        ' Raises labour reference prices by @ValoareIndexare percent, rounded to four decimals. 5
        ' gives the factor 1.05, so 200 becomes 210 and 12.34567 becomes 12.9629535, rounded to
        ' 12.9630. Only rows whose IndexPretReferinta equals Versiune.prefixPretRef change. With
        ' no @codCOR, every such row is updated. With both codes, only labour linked with that
        ' codCOR and codCOR2 pair is updated. With @codCOR alone, the match is on codCOR only, and
        ' a @codCOR2 given without @codCOR is ignored.
        strSql = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaResurseManopera]  " & vbTab & "  " & vbCrLf & _
                 vbTab & "@ValoareIndexare FLOAT,  " & vbCrLf & _
                 vbTab & "@codCOR int = null,  " & vbCrLf & _
                 vbTab & "@codCOR2 int = null" & vbTab & "  " & vbCrLf & _
                 "AS   " & vbCrLf & _
                 "BEGIN    " & vbCrLf & _
                 vbTab & "DECLARE @PrefixPretRef datetime  " & vbCrLf & _
                 vbTab & "  " & vbCrLf & _
                 "--" & vbTab & "SELECT @DataPretRef = DataPretRef FROM Versiune  " & vbCrLf & _
                 "--  " & vbCrLf & _
                 vbTab & "SELECT @PrefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & vbCrLf & _
                 vbTab & "IF @codCOR IS NULL   " & vbCrLf & _
                 vbTab & "BEGIN  " & vbCrLf & _
                 vbTab & vbTab & "UPDATE PretManopera SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
                 vbTab & vbTab & "FROM PretManopera" & vbCrLf & _
                 vbTab & vbTab & "WHERE IndexPretReferinta = @PrefixPretRef" & vbCrLf & _
                 vbTab & "END  " & vbCrLf & _
                 vbTab & "ELSE  " & vbCrLf & _
                 vbTab & "BEGIN  " & vbCrLf & _
                 vbTab & vbTab & "IF @codCOR IS NOT NULL AND @codCOR2 IS NOT NULL  " & vbCrLf & _
                 vbTab & vbTab & vbTab & "UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
                 vbTab & vbTab & vbTab & "FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "MT.codManopera = LMTC.codManopera " & vbCrLf & _
                 vbTab & vbTab & vbTab & "WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = @codCOR" & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "AND LMTC.codCOR2 = @codCOR2" & vbCrLf & _
                 vbTab & vbTab & "ELSE  " & vbCrLf & _
                 vbTab & vbTab & vbTab & "IF @codCOR IS NOT NULL AND @codCOR2 IS NULL  " & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "FROM PretManopera PMT INNER JOIN Manopera MT ON PMT.codManopera = MT.codManopera" & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN Link_Manopera_COR LMTC ON  " & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & vbTab & "MT.codManopera = LMTC.codManopera " & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "WHERE IndexPretReferinta = @PrefixPretRef AND LMTC.codCOR = @codCOR" & vbTab & vbTab & vbTab & vbTab & vbTab & "  " & vbCrLf & _
                 vbTab & "END  " & vbCrLf & vbCrLf & _
                 "END "
        _NrLiniiAfectate = executeNonQuery(strSql)

        ' Same indexing for machine prices. With @codGrupUtilaj NULL, every PretUtilaj row at the
        ' reference prefix is raised; otherwise only prices of machines linked to that group
        ' through Link_Utilaj_GrupUtilaj. Dated rows that addUtilaj writes with prefix 0 are
        ' raised only when prefixPretRef is 0. Running it twice compounds: 10 twice turns 100 into
        ' 121.
        strSql = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaResurseUtilaj]  " & vbTab & "  " & vbCrLf & _
                 vbTab & "@ValoareIndexare FLOAT,  " & vbCrLf & _
                 vbTab & "@codGrupUtilaj int = null" & vbCrLf & _
                 "AS   " & vbCrLf & _
                 "BEGIN    " & vbCrLf & _
                 vbTab & "DECLARE @PrefixPretRef datetime  " & vbCrLf & _
                 vbTab & "  " & vbCrLf & _
                 "--" & vbTab & "SELECT @DataPretRef = DataPretRef FROM Versiune  " & vbCrLf & _
                 "--  " & vbCrLf & _
                 vbTab & "SELECT @PrefixPretRef = prefixPretRef FROM Versiune " & vbCrLf & vbCrLf & _
                 vbTab & "IF @codGrupUtilaj IS NULL   " & vbCrLf & _
                 vbTab & "BEGIN  " & vbCrLf & _
                 vbTab & vbTab & "UPDATE PretUtilaj SET Pret = ROUND(Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
                 vbTab & vbTab & "FROM PretUtilaj" & vbCrLf & _
                 vbTab & vbTab & "WHERE IndexPretReferinta = @PrefixPretRef" & vbCrLf & _
                 vbTab & "END  " & vbCrLf & _
                 vbTab & "ELSE  " & vbCrLf & _
                 vbTab & "BEGIN  " & vbCrLf & _
                 vbTab & vbTab & "IF @codGrupUtilaj IS NOT NULL " & vbCrLf & _
                 vbTab & vbTab & vbTab & "UPDATE PMT SET PMT.Pret = ROUND(PMT.Pret * (1+@ValoareIndexare/100),4)   " & vbCrLf & _
                 vbTab & vbTab & vbTab & "FROM PretUtilaj PMT INNER JOIN Utilaj MT ON PMT.codUtilaj = MT.codUtilaj" & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "INNER JOIN Link_Utilaj_GrupUtilaj LMTC ON  " & vbCrLf & _
                 vbTab & vbTab & vbTab & vbTab & "MT.codUtilaj = LMTC.codUtilaj " & vbCrLf & _
                 vbTab & vbTab & vbTab & "WHERE PMT.IndexPretReferinta = @PrefixPretRef AND LMTC.codGrupUtilaj = @codGrupUtilaj " & vbCrLf & _
                 vbTab & "END  " & vbCrLf & vbCrLf & _
                 "END "
        _NrLiniiAfectate = executeNonQuery(strSql)
    End Sub
End Class
