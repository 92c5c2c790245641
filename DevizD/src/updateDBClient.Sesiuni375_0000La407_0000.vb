' Moves a SQL Server database schema from version 375 up to 408, one step at a time. Each
' sesiunea_X____Y function takes the version the database is at and runs the schema change
' registered for that version. It then picks the next version string and calls itself again,
' stopping when it reaches Y and returning Y. Option Compare Text makes the Select Case matches on
' these version strings text comparisons. The worker subs build DDL as text and pass it to
' executeNonQuery, and several of them need tables made by earlier steps, so the steps only work
' in version order.
Option Compare Text

Imports System.Data.SqlClient
Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip
Imports ADODB
Imports ADOX
Imports System.Data.Common
Imports MySql.Data.MySqlClient
Imports Ionic.Zip
Imports GarneTo.Utilitare
Imports ConstructPM
Imports PMClase
Imports System.Management


Partial Public Class updateDBClient

    ''' <summary>
    ''' Moves the planning values of each structure into a table of their own in three commands:
    ''' create ProprietatiInvestitiePM, copy the four columns into it, then drop them from
    ''' Structura. The order is required, because copying before the CREATE fails on a missing table
    ''' and dropping before the copy loses the values. A Structura row whose four values are all
    ''' NULL gets no row in the new table.
    ''' </summary>
    Private Sub sesiunea_375_0000____375_0001_Melrerix_AdaugaTabeleSiColoanePMInvestitii()
        Dim sqlQuery As String

        ' The foreign key must reference a primary or unique key, so codStructura is unique in
        ' Structura. Each Structura row is therefore copied at most once, and the primary key here
        ' cannot be violated. The cascades make a properties row follow its structure: changing or
        ' deleting a codStructura in Structura changes or deletes the matching row here. WITH
        ' CHECK makes SQL Server verify existing rows when the constraint is added.
        sqlQuery = "CREATE TABLE [dbo].[ProprietatiInvestitiePM](" & vbCrLf & _
            vbTab & "[codStructura] [bigint] NOT NULL," & vbCrLf & _
            vbTab & "[TipComasare] [tinyint] NULL," & vbCrLf & _
            vbTab & "[DataInceputGantt] [datetime] NULL," & vbCrLf & _
            vbTab & "[DataSfarsitGantt] [datetime] NULL," & vbCrLf & _
            vbTab & "[tinContDS] [bit] NULL," & vbCrLf & _
 " CONSTRAINT [PK_ProprietatiInvestitiePM] PRIMARY KEY CLUSTERED " & vbCrLf & _
 "(" & vbCrLf & _
 vbTab & "[codStructura] ASC" & vbCrLf & _
 ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbCrLf & _
 ") ON [PRIMARY]" & vbCrLf & _
 vbCrLf & _
 "ALTER TABLE [dbo].[ProprietatiInvestitiePM]  WITH CHECK ADD  CONSTRAINT [FK_ProprietatiInvestitiePM_Structura] FOREIGN KEY([codStructura])" & vbCrLf & _
 "REFERENCES [dbo].[Structura] ([codStructura])" & vbCrLf & _
 "ON UPDATE CASCADE" & vbCrLf & _
"ON DELETE CASCADE" & vbCrLf & _
vbCrLf & _
"ALTER TABLE [dbo].[ProprietatiInvestitiePM] CHECK CONSTRAINT [FK_ProprietatiInvestitiePM_Structura]"
        executeNonQuery(sqlQuery)

        ' Copies the planning values of every Structura row that has any of them set, before the
        ' columns are dropped. It is sent as its own command, after the table exists.
        sqlQuery = "INSERT INTO [dbo].[ProprietatiInvestitiePM] (codStructura, TipComasare, DataInceputGantt, DataSfarsitGantt, tinContDS)" & vbCrLf & _
            "SELECT codStructura, TipComasare, DataInceputGantt, DataSfarsitGantt, tinContDS FROM Structura" & vbCrLf & _
            "WHERE TipComasare IS NOT NULL OR DataInceputGantt IS NOT NULL OR DataSfarsitGantt IS NOT NULL OR tinContDS IS NOT NULL"
        executeNonQuery(sqlQuery)

        ' This runs only after the values have been copied into the new table, so the drop loses
        ' nothing. SQL Server refuses the drop if a default
        ' constraint, index or other object still depends on any of the columns, and then none of
        ' them is dropped.
        sqlQuery = "ALTER TABLE Structura DROP Column TipComasare, DataInceputGantt, DataSfarsitGantt, tinContDS"
        executeNonQuery(sqlQuery)
    End Sub

    ''' <summary>
    ''' Only advances the version, with no SQL. From "376" the first call sets "377" and recurses,
    ''' and the second call matches "377" and returns it. Passing "377" returns at once, and any
    ''' other value, "375" and "378" included, throws.
    ''' </summary>
    Private Function sesiunea_376____377(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "376"
                versiuneNoua = "377"

            Case "377"
                Return versiuneVeche

            Case Else
                ' Every version set inside this Select matches one of its own cases, so this throw
                ' can only be reached by the value first passed in, never by a value produced
                ' midway.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' Recursion stands in for a loop: each call handles one version, so the call depth equals
        ' the number of steps between the input and the target.
        Return sesiunea_376____377(versiuneNoua)
    End Function

    Private Function sesiunea_377____378(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "377"
                versiuneNoua = "378"

            Case "378"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_377____378(versiuneNoua)
    End Function

    Private Function sesiunea_378____379(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "378"
                versiuneNoua = "379"

            Case "379"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_378____379(versiuneNoua)
    End Function

    Private Function sesiunea_379____380(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "379"
                versiuneNoua = "380"

            Case "380"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_379____380(versiuneNoua)
    End Function

    ''' <summary>
    ''' Runs up to six schema steps, each keyed by the minor version it starts from. Called with
    ''' "380.0004", it runs the 0004 and 0005 steps, reaches "380.0006", maps that to "381" and
    ''' returns "381" on the next call. Called with "380", it runs all six steps. An exception
    ''' midway leaves the earlier steps applied, and CREATE TABLE and ALTER TABLE ADD fail on
    ''' objects that already exist, so a rerun must start from the version after the last completed
    ''' step.
    ''' </summary>
    Private Function sesiunea_380____381(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "380"
                sesiunea_380_0000____380_0001_Dalrovio_AdaugColoaneResursa()
                versiuneNoua = "380.0001"

            Case "380.0001"
                sesiunea_380_0001____380_0002_Melrerix_AdaugColoaneActivitatiPM()
                versiuneNoua = "380.0002"

            Case "380.0002"
                sesiunea_380_0002____380_0003_Melrerix_AdaugEditariStructuri()
                versiuneNoua = "380.0003"

            Case "380.0003"
                sesiunea_380_0003____380_0004_Dalrovio_AdaugColoaneResursa()
                versiuneNoua = "380.0004"

            Case "380.0004"
                sesiunea_380_0004____380_0005_Melrerix_AdaugareTabelColoanePM()
                versiuneNoua = "380.0005"

            Case "380.0005"
                sesiunea_380_0005____380_0006_Melrerix_AdaugareTabelColoanePM()
                versiuneNoua = "380.0006"

            Case "380.0006"
                versiuneNoua = "381"

            Case "381"
                Return versiuneVeche

            Case Else
                ' As in the other functions, only the initial argument can land here, because
                ' every intermediate value has its own case.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_380____381(versiuneNoua)
    End Function

    ''' <summary>
    ''' Each column is passed to the helper as one string holding the name and the SQL type
    ''' together.
    ''' </summary>
    Private Sub sesiunea_380_0000____380_0001_Dalrovio_AdaugColoaneResursa()
        AdaugareColoane_Resursa_ResursaDecont_Simplu("CantitateFaraSpor FLOAT")
        AdaugareColoane_Resursa_ResursaDecont_Simplu("CantitateCuSpor FLOAT")
    End Sub

    ''' <summary>
    ''' Adds the same four planning columns to Structura, GrupResursa and GrupResursaDecont, with
    ''' one ALTER TABLE per table. If the second or third command fails, the tables already altered
    ''' keep their new columns.
    ''' </summary>
    Private Sub sesiunea_380_0001____380_0002_Melrerix_AdaugColoaneActivitatiPM()
        AdaugaColoane_sesiunea_380_0001____380_0002("Structura")
        AdaugaColoane_sesiunea_380_0001____380_0002("GrupResursa")
        AdaugaColoane_sesiunea_380_0001____380_0002("GrupResursaDecont")
    End Sub

    Private Sub AdaugaColoane_sesiunea_380_0001____380_0002(ByVal numeTabel As String)

        ' All four columns are nullable and have no default, so rows already in the table get NULL
        ' in each, and the ALTER succeeds on tables that hold data.
        Dim coloana As String = "DurataZile FLOAT NULL, OreManoperaUtilizator FLOAT NULL, NumarMuncitoriUtilizator INT NULL, ProcentRealizat FLOAT NULL"
        ' The table name is concatenated as given, and the callers here pass only fixed names. For
        ' Structura this gives ALTER TABLE Structura ADD DurataZile FLOAT NULL, followed by the
        ' other three columns. That is a single statement, so either all four columns appear or
        ' none do.
        Dim sqlQuery As String = "ALTER TABLE " & numeTabel & " ADD " & coloana

        executeNonQuery(sqlQuery)
    End Sub

    ''' <summary>
    ''' Creates the two tables that record edits of structures. EditariStructuri is created first
    ''' because the second table's foreign key points at it.
    ''' </summary>
    Private Sub sesiunea_380_0002____380_0003_Melrerix_AdaugEditariStructuri()
        Dim sqlQuery As String

        ' The key pairs codStructura with codStructuraEditare, so one structure can have many edit
        ' rows but each pair appears only once. Only codStructura is tied to Structura, with
        ' cascades, so deleting a structure removes its edit rows, while codStructuraEditare has
        ' no foreign key in this script.
        sqlQuery = "CREATE TABLE [dbo].[EditariStructuri](" & vbCrLf & _
            vbTab & "[codStructura] [bigint] NOT NULL," & vbCrLf & _
            vbTab & "[codStructuraEditare] [bigint] NOT NULL," & vbCrLf & _
            vbTab & "[dataBlocare] [datetime] NULL," & vbCrLf & _
            vbTab & "[numeCalculator] [varchar](255) NULL," & vbCrLf & _
            vbTab & "[numeUtilizator] [varchar](255) NULL," & vbCrLf & _
 " CONSTRAINT [PK_EditariStructuri] PRIMARY KEY CLUSTERED " & vbCrLf & _
 "(" & vbCrLf & _
 vbTab & "[codStructura] ASC," & vbCrLf & _
 vbTab & "[codStructuraEditare] ASC" & vbCrLf & _
 ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbCrLf & _
 ") ON [PRIMARY];" & vbCrLf & _
 vbCrLf & _
"SET ANSI_PADDING OFF;" & vbCrLf & _
 vbCrLf & _
"ALTER TABLE [dbo].[EditariStructuri]  WITH CHECK ADD  CONSTRAINT [FK_EditariStructuri_Structura] FOREIGN KEY([codStructura])" & vbCrLf & _
"REFERENCES [dbo].[Structura] ([codStructura])" & vbCrLf & _
"ON UPDATE CASCADE" & vbCrLf & _
"ON DELETE CASCADE;" & vbCrLf & _
vbCrLf & _
"ALTER TABLE [dbo].[EditariStructuri] CHECK CONSTRAINT [FK_EditariStructuri_Structura];"
        executeNonQuery(sqlQuery)


        ' This table has no primary key, so identical rows are allowed. Its two-column foreign key
        ' cascades from EditariStructuri, which in turn cascades from Structura, so deleting a
        ' structure removes its rows here too.
        sqlQuery = "CREATE TABLE [dbo].[EditariStructuriEchivalenteCoduri](" & vbCrLf & _
             vbTab & "[codStructura] [bigint] NOT NULL," & vbCrLf & _
             vbTab & "[codStructuraEditare] [bigint] NOT NULL," & vbCrLf & _
             vbTab & "[Tip] [bigint] NOT NULL," & vbCrLf & _
             vbTab & "[codSursa] [bigint] NOT NULL," & vbCrLf & _
             vbTab & "[codDestinatie] [bigint] NOT NULL," & vbCrLf & _
             vbTab & "[IncrementCod] [bigint] NOT NULL" & vbCrLf & _
             ") ON [PRIMARY];" & vbCrLf & _
                vbCrLf & _
           "ALTER TABLE [dbo].[EditariStructuriEchivalenteCoduri]  WITH CHECK ADD  CONSTRAINT [FK_EditariStructuriEchivalenteCoduri_EditariStructuri] FOREIGN KEY([codStructura], [codStructuraEditare])" & vbCrLf & _
           "REFERENCES [dbo].[EditariStructuri] ([codStructura], [codStructuraEditare])" & vbCrLf & _
           "ON UPDATE CASCADE" & vbCrLf & _
           "ON DELETE CASCADE;" & vbCrLf & _
           vbCrLf & _
           "ALTER TABLE [dbo].[EditariStructuriEchivalenteCoduri] CHECK CONSTRAINT [FK_EditariStructuriEchivalenteCoduri_EditariStructuri];"
        executeNonQuery(sqlQuery)
    End Sub

    ''' <summary>
    ''' Adds the same two column definitions as the 380.0000 step, this time through the helper for
    ''' the link and group tables, called with the flags False, False, True.
    ''' </summary>
    Private Sub sesiunea_380_0003____380_0004_Dalrovio_AdaugColoaneResursa()
        AdaugareColoane_Link_GrupResursa_GrupResursaDecont_Simplu("CantitateFaraSpor FLOAT", False, False, True)
        AdaugareColoane_Link_GrupResursa_GrupResursaDecont_Simplu("CantitateCuSpor FLOAT", False, False, True)
    End Sub

    ''' <summary>
    ''' Needs ProprietatiInvestitiePM to exist, which the 375 step creates. It first widens that
    ''' table with working-calendar columns, then creates a table of per-day exceptions that
    ''' references it.
    ''' </summary>
    Private Sub sesiunea_380_0004____380_0005_Melrerix_AdaugareTabelColoanePM()
        Dim sqlQuery As String

        ' Every added column is nullable with no default, so existing property rows read NULL in
        ' all eleven until other code writes values.
        sqlQuery = "ALTER TABLE ProprietatiInvestitiePM " & vbCrLf & _
                    "ADD" & vbCrLf & vbTab & _
                    "[NumarOreStandard] [tinyint] NULL," & vbCrLf & vbTab & _
                    "[Luni] [bit] NULL," & vbCrLf & vbTab & _
                    "[Marti] [bit] NULL," & vbCrLf & vbTab & _
                    "[Miercuri] [bit] NULL," & vbCrLf & vbTab & _
                    "[Joi] [bit] NULL," & vbCrLf & vbTab & _
                    "[Vineri] [bit] NULL," & vbCrLf & vbTab & _
                    "[Sambata] [bit] NULL," & vbCrLf & vbTab & _
                    "[Duminica] [bit] NULL," & vbCrLf & vbTab & _
                    "[CuloareZiLucratoare] [int] NULL," & vbCrLf & vbTab & _
                    "[CuloareZiNelucratoare] [int] NULL," & vbCrLf & vbTab & _
                    "[CuloareZiCustom] [int] NULL"
        executeNonQuery(sqlQuery)

        ' Holds one row per structure and day, with the key (codStructura, Zi). Zi is datetime, so
        ' two values on the same date with different times count as different keys. The foreign
        ' key points at ProprietatiInvestitiePM rather than Structura, so a structure needs a
        ' properties row before it can have special days. Deleting the structure cascades through
        ' ProprietatiInvestitiePM down to this table.
        sqlQuery = "CREATE TABLE [dbo].[ZileSpeciale](" & vbCrLf & _
            vbTab & "[codStructura] [bigint] NOT NULL," & vbCrLf & _
            vbTab & "[Zi] [datetime] NOT NULL," & vbCrLf & _
            vbTab & "[Ore] [tinyint] NULL," & vbCrLf & _
            vbTab & "[Frecventa] [int] NULL," & vbCrLf & _
 " CONSTRAINT [PK_ZileSpeciale] PRIMARY KEY CLUSTERED " & vbCrLf & _
 "(" & vbCrLf & _
 vbTab & "[codStructura] ASC," & vbCrLf & _
 vbTab & "[Zi] ASC" & vbCrLf & _
 ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbCrLf & _
 ") ON [PRIMARY];" & vbCrLf & _
 vbCrLf & _
"ALTER TABLE [dbo].[ZileSpeciale]  WITH CHECK ADD  CONSTRAINT [FK_ZileSpeciale_ProprietatiInvestitiePM] FOREIGN KEY([codStructura])" & vbCrLf & _
"REFERENCES [dbo].[ProprietatiInvestitiePM] ([codStructura])" & vbCrLf & _
"ON UPDATE CASCADE" & vbCrLf & _
"ON DELETE CASCADE;" & vbCrLf & _
vbCrLf & _
"ALTER TABLE [dbo].[ZileSpeciale] CHECK CONSTRAINT [FK_ZileSpeciale_ProprietatiInvestitiePM];"
        executeNonQuery(sqlQuery)
    End Sub

    ''' <summary>
    ''' Because this is its own step, a database already at 380.0005 runs only this ALTER and gains
    ''' the two nullable project dates.
    ''' </summary>
    Private Sub sesiunea_380_0005____380_0006_Melrerix_AdaugareTabelColoanePM()
        Dim sqlQuery As String

        sqlQuery = "ALTER TABLE ProprietatiInvestitiePM " & vbCrLf & _
                    "ADD" & vbCrLf & vbTab & _
                    "[DataInceputProiect] [datetime] NULL," & vbCrLf & vbTab & _
                    "[DataSfarsitProiect] [datetime] NULL"
        executeNonQuery(sqlQuery)
    End Sub

    Private Function sesiunea_381____382(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "381"
                versiuneNoua = "382"

            Case "382"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_381____382(versiuneNoua)
    End Function

    ''' <summary>
    ''' Versions 382 through 388 pass through bump-only functions like this one. They run no SQL,
    ''' and each returns its target unchanged when called with it.
    ''' </summary>
    Private Function sesiunea_382____383(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "382"
                versiuneNoua = "383"

            Case "383"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_382____383(versiuneNoua)
    End Function

    Private Function sesiunea_383____384(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "383"
                versiuneNoua = "384"

            Case "384"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_383____384(versiuneNoua)
    End Function

    Private Function sesiunea_384____385(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "384"
                versiuneNoua = "385"

            Case "385"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_384____385(versiuneNoua)
    End Function

    Private Function sesiunea_385____386(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "385"
                versiuneNoua = "386"

            Case "386"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_385____386(versiuneNoua)
    End Function

    Private Function sesiunea_386____387(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "386"
                versiuneNoua = "387"

            Case "387"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_386____387(versiuneNoua)
    End Function

    Private Function sesiunea_387____388(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "387"
                versiuneNoua = "388"

            Case "388"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_387____388(versiuneNoua)
    End Function

#Region "versiuneNoua:    388"

    ''' <summary>
    ''' Applies one schema step: "388" adds a column to Structura and moves to "388.0001", which
    ''' maps straight to "389".
    ''' </summary>
    Private Function sesiunea_388____389(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "388"
                sesiunea_388_0000____388_0001_Melrerix_AdaugareColoanaStructura()
                versiuneNoua = "388.0001"

            Case "388.0001"
                versiuneNoua = "389"

            Case "389"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_388____389(versiuneNoua)
    End Function

    Private Sub sesiunea_388_0000____388_0001_Melrerix_AdaugareColoanaStructura()
        Dim sqlQuery As String

        ' The new bigint column is nullable, so existing structures get NULL.
        sqlQuery = "ALTER TABLE Structura" & vbCrLf & _
                   "ADD" & vbCrLf & vbTab & _
                   "codUtilizatorBP [bigint] NULL"
        executeNonQuery(sqlQuery)
    End Sub

#End Region

#Region "versiuneNoua:    389"

    Private Function sesiunea_389____390(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "389"
                sesiunea_389_0000____389_0001_Garvaza_AdaugareColoanaVersiune_pt_Cloud()
                versiuneNoua = "389.0001"

            Case "389.0001"
                versiuneNoua = "390"

            Case "390"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_389____390(versiuneNoua)
    End Function

    ''' <summary>
    ''' Adds two nullable varchar(MAX) columns to Versiune in one statement, so either both appear
    ''' or neither does, and existing rows read NULL in both.
    ''' </summary>
    Private Sub sesiunea_389_0000____389_0001_Garvaza_AdaugareColoanaVersiune_pt_Cloud()
        executeNonQuery( _
              "ALTER TABLE Versiune" & vbCrLf & _
              "ADD" & vbCrLf & vbTab & _
              "UserCloud        [varchar](MAX) NULL," & vbCrLf & vbTab & _
              "WorkgroupIdCloud [varchar](MAX) NULL" _
        )
    End Sub

#End Region

#Region "versiuneNoua:    390"

    ''' <summary>
    ''' Runs two steps in order: "390" registers two report files, then "390.0001" adds DataFixa to
    ''' three tables before the version becomes "391".
    ''' </summary>
    Private Function sesiunea_390____391(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "390"
                sesiunea_390_0000____390_0001_Garvaza_AdaugareRap_LA4_si_LA5_excel()
                versiuneNoua = "390.0001"

            Case "390.0001"
                sesiunea_390_0001____390_0002_Melrerix_AdaugareColoanaDataFixaActivitati()
                versiuneNoua = "390.0002"

            Case "390.0002"
                versiuneNoua = "391"

            Case "391"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_390____391(versiuneNoua)
    End Function

    Private Sub sesiunea_390_0000____390_0001_Garvaza_AdaugareRap_LA4_si_LA5_excel()

        ' Registers report files 62 and 63 with the same visibility arguments. The UPDATE at the
        ' end selects by the same numbers passed first to AdaugareFisierNou and runs after both
        ' calls, so the codes in the calls and in the WHERE clause must change together.
        AdaugareFisierNou(62, "LA4", "Lista de articole cumulate", "Lista de articole cumulate", 62)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(62L, 100, 1001L, enum_tipuriColectii.pretActual, True)

        AdaugareFisierNou(63, "LA5", "Lista de articole cumulate cu detalii", "Lista de articole cumulate cu detalii", 63)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(63L, 100, 1001L, enum_tipuriColectii.pretActual, True)
        ' Sets the extension on both files in one statement. If no Fisier row has either code, SQL
        ' Server changes nothing and raises no error.
        executeNonQuery( _
            "   UPDATE Fisier " & vbCrLf & _
            "   SET Extensie='.xls'" & vbCrLf & _
            "   WHERE codFisier IN (62, 63)" _
    )
    End Sub


    ''' <summary>
    ''' The parameterless overload applies the one-table version to the three tables in turn. A
    ''' failure on a later table leaves the earlier ones altered.
    ''' </summary>
    Private Sub sesiunea_390_0001____390_0002_Melrerix_AdaugareColoanaDataFixaActivitati()
        sesiunea_390_0001____390_0002_Melrerix_AdaugareColoanaDataFixaActivitati("Structura")
        sesiunea_390_0001____390_0002_Melrerix_AdaugareColoanaDataFixaActivitati("GrupResursa")
        sesiunea_390_0001____390_0002_Melrerix_AdaugareColoanaDataFixaActivitati("GrupResursaDecont")
    End Sub

    Private Sub sesiunea_390_0001____390_0002_Melrerix_AdaugareColoanaDataFixaActivitati(ByVal numeTabel As String)
        ' This is a nullable bit with no default, so existing rows hold NULL rather than 0 or 1.
        Dim coloana As String = "DataFixa [bit] NULL"
        Dim sqlQuery As String = "ALTER TABLE " & numeTabel & " ADD " & coloana

        executeNonQuery(sqlQuery)
    End Sub

#End Region

    ''' <summary>
    ''' Versions 391 to 394 are plain bumps: each of these functions sets its target on the first
    ''' call and returns it on the second.
    ''' </summary>
    Private Function sesiunea_391____392(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "391"
                versiuneNoua = "392"

            Case "392"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_391____392(versiuneNoua)
    End Function

    Private Function sesiunea_392____393(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "392"
                versiuneNoua = "393"

            Case "393"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_392____393(versiuneNoua)
    End Function

    Private Function sesiunea_393____394(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "393"
                versiuneNoua = "394"

            Case "394"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_393____394(versiuneNoua)
    End Function

    ''' <summary>
    ''' Here "394.0001" returns "395" directly instead of recursing. The result is the same, since a
    ''' recursive call with "395" would return it unchanged.
    ''' </summary>
    Private Function sesiunea_394____395(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "394"
                sesiunea_394_0000____394_0001_Melrerix_AdaugareColoanaEditariStructuri()
                versiuneNoua = "394.0001"

            Case "394.0001"
                Return "395"

            Case "395"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_394____395(versiuneNoua)
    End Function

    Private Sub sesiunea_394_0000____394_0001_Melrerix_AdaugareColoanaEditariStructuri()
        Dim sqlQuery As String

        ' The column is added and filled by two separate commands. SQL Server compiles a whole
        ' batch before running it, so an UPDATE naming TipDuplicare in the same batch as its ADD
        ' would fail on an unknown column.
        sqlQuery = "ALTER TABLE EditariStructuri ADD TipDuplicare INT NULL"
        executeNonQuery(sqlQuery)

        ' The & operator turns the enum into its numeric value, so every row existing at this
        ' moment gets that number. The UPDATE has no WHERE clause and the column has no default,
        ' so rows inserted later get NULL unless the inserting code supplies a value.
        sqlQuery = "UPDATE EditariStructuri SET TipDuplicare = " & eTipDuplicare.Selectare
        executeNonQuery(sqlQuery)
    End Sub

    Private Function sesiunea_395____396(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "395"
                versiuneNoua = "396"

            Case "396"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_395____396(versiuneNoua)
    End Function

    Private Function sesiunea_396____397(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "396"
                versiuneNoua = "397"

            Case "397"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_396____397(versiuneNoua)
    End Function

    Private Function sesiunea_397____398(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "397"
                versiuneNoua = "398"

            Case "398"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_397____398(versiuneNoua)
    End Function

    ''' <summary>
    ''' The single step at "398" moves to "398.0001", which maps to "399". Its sub runs nothing, so
    ''' passing through this function leaves the schema as it was.
    ''' </summary>
    Private Function sesiunea_398____399(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "398"
                sesiunea_398_0000____398_0001_Melrerix_ModificareRelatiiPrecedentaActivitati()
                versiuneNoua = "398.0001"

            Case "398.0001"
                versiuneNoua = "399"

            Case "399"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_398____399(versiuneNoua)
    End Function

    ''' <summary>
    ''' This sub has no statements, so reaching 398.0001 changes no schema and only the version
    ''' moves on.
    ''' </summary>
    Private Sub sesiunea_398_0000____398_0001_Melrerix_ModificareRelatiiPrecedentaActivitati()
        'Nu este nevoie de modificare in baze de date
    End Sub

    ''' <summary>
    ''' Versions 399 to 406 are plain bumps with no SQL, each following the same two-call pattern of
    ''' set-then-return.
    ''' </summary>
    Private Function sesiunea_399____400(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "399"
                versiuneNoua = "400"

            Case "400"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_399____400(versiuneNoua)
    End Function

    Private Function sesiunea_400____401(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "400"
                versiuneNoua = "401"

            Case "401"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_400____401(versiuneNoua)
    End Function

    Private Function sesiunea_401____402(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "401"
                versiuneNoua = "402"

            Case "402"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_401____402(versiuneNoua)
    End Function

    Private Function sesiunea_402____403(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "402"
                versiuneNoua = "403"

            Case "403"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_402____403(versiuneNoua)
    End Function

    Private Function sesiunea_403____404(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "403"
                versiuneNoua = "404"

            Case "404"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_403____404(versiuneNoua)
    End Function

    Private Function sesiunea_404____405(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "404"
                versiuneNoua = "405"

            Case "405"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_404____405(versiuneNoua)
    End Function

    Private Function sesiunea_405____406(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "405"
                versiuneNoua = "406"

            Case "406"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_405____406(versiuneNoua)
    End Function

    ''' <summary>
    ''' This is the last bump-only function before 407. Like the others, it throws on any value
    ''' other than "406" or "407".
    ''' </summary>
    Private Function sesiunea_406____407(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "406"
                versiuneNoua = "407"

            Case "407"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_406____407(versiuneNoua)
    End Function

#Region "versiuneNoua:    407"

    ''' <summary>
    ''' Runs two steps: "407" adds CalculRotunjitExtrase to Structura, and "407.0001" runs the
    ''' PretActual step. The value "407.0002" then maps to "408", which is returned on the next
    ''' call.
    ''' </summary>
    Private Function sesiunea_407____408(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String = Nothing
        Select Case versiuneVeche
            Case "407"
                sesiunea_407_0000____407_0001_Garvaza_AdaugareColoana_CalculRotunjitExtrase_Structuri()
                versiuneNoua = "407.0001"

            Case "407.0001"
                sesiunea_407_0001____407_0002_Garvaza_Adaugare_PretActual()
                versiuneNoua = "407.0002"

            Case "407.0002"
                versiuneNoua = "408"

            Case "408"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_407____408(versiuneNoua)
    End Function

    Private Sub sesiunea_407_0000____407_0001_Garvaza_AdaugareColoana_CalculRotunjitExtrase_Structuri()
        ' The definition has no NOT NULL and no WITH VALUES. Under SQL Server's rules, a nullable
        ' column added with a default gives 0 only to rows inserted later without a value, while
        ' rows already present keep NULL. Code reading the column therefore sees both NULL and 0.
        AdaugareColoana_Structura("CalculRotunjitExtrase BIT DEFAULT CAST(0 AS BIT)")
    End Sub

#End Region

End Class
