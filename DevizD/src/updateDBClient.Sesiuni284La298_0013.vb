' Moves a client database's schema version forward one step at a time, from 284 up to 299, through
' a chain of functions in the updateDBClient partial class. Each function takes the current
' version string and runs any schema work for that step. It then calls itself with the next
' version until it reaches its own target, which it returns; an unrecognised version raises an
' exception. The steps from 284 to 298 only move the number, while the 298 to 299 step walks
' through sub-versions 298.0001 to 298.0019, running one SQL migration routine per sub-version,
' and later routines rely on schema that earlier ones created. Option Compare Text makes the
' string matches in these Select Case blocks use text comparison, and the routines send T-SQL
' through executeNonQuery and executeScalar, keeping row counts in the shared _NrLiniiAfectate
' field.
Option Compare Text

Imports GarneTo.Utilitare.Optim

Partial Public Class updateDBClient

#Region "Actualizari interne baze de date"
#Region "___284__285_____Grad"
    ''' <summary>
    ''' Advances one version step. Given 284 it recurses once with 285, and given 285 it returns 285
    ''' at once, so both accepted inputs yield 285 and calling it on a database already at 285 does
    ''' no harm. Any other input, such as 283 or 298, throws before any work is done.
    ''' </summary>
    Private Function sesiunea_284____285(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "284"
                versiuneNoua = "285"
            Case "285"
                Return versiuneVeche
            Case Else
                ' The rejected version text is put into the message, so the step that was asked
                ' for can be told from the exception.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_284____285(versiuneNoua)

    End Function
#End Region

#Region "___285__286_____Grad"
    ''' <summary>
    ''' Same pattern for 285 to 286: input 285 recurses with 286, input 286 returns 286, and
    ''' anything else throws, so the recursion is never more than two calls deep.
    ''' </summary>
    Private Function sesiunea_285____286(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "285"
                versiuneNoua = "286"
            Case "286"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_285____286(versiuneNoua)

    End Function
#End Region

#Region "___286__287_____Grad"
    ''' <summary>
    ''' Runs no schema work in its Case branch; the step only moves the version number, and 287 is
    ''' returned whether the input was 286 or 287.
    ''' </summary>
    Private Function sesiunea_286____287(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "286"
                versiuneNoua = "287"
            Case "287"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_286____287(versiuneNoua)

    End Function
#End Region

#Region "___287__288_____Grad"
    ''' <summary>
    ''' Maps 287 to 288 with one recursive call and accepts 288 as already done. Versions are
    ''' matched as whole strings, so a value like 287.0 falls into Case Else and throws.
    ''' </summary>
    Private Function sesiunea_287____288(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "287"
                versiuneNoua = "288"
            Case "288"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_287____288(versiuneNoua)

    End Function
#End Region

#Region "___288__289_____Grad"
    ''' <summary>
    ''' Returns 289 for input 288 or 289; the returned string is the version the database has
    ''' reached once this step is done.
    ''' </summary>
    Private Function sesiunea_288____289(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "288"
                versiuneNoua = "289"
            Case "289"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_288____289(versiuneNoua)

    End Function
#End Region

#Region "___289__290_____Grad"
    ''' <summary>
    ''' Version-only step: 289 leads to a recursive call with 290, which comes back as 290.
    ''' </summary>
    Private Function sesiunea_289____290(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "289"
                versiuneNoua = "290"
            Case "290"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_289____290(versiuneNoua)

    End Function
#End Region

#Region "___290__291_____Grad"
    ''' <summary>
    ''' Version-only step from 290 to 291; an input of 289 is not accepted here and throws, so the
    ''' steps must be taken in sequence.
    ''' </summary>
    Private Function sesiunea_290____291(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "290"
                versiuneNoua = "291"
            Case "291"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_290____291(versiuneNoua)

    End Function
#End Region

#Region "___291__292_____Grad"
    ''' <summary>
    ''' Version-only step: 291 becomes 292 after one recursive call, and 292 is returned unchanged.
    ''' </summary>
    Private Function sesiunea_291____292(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "291"
                versiuneNoua = "292"
            Case "292"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_291____292(versiuneNoua)

    End Function
#End Region

#Region "___292__293_____Grad"
    ''' <summary>
    ''' Version-only step from 292 to 293, with the same accept, advance or throw rule as the steps
    ''' before it.
    ''' </summary>
    Private Function sesiunea_292____293(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "292"
                versiuneNoua = "293"
            Case "293"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_292____293(versiuneNoua)

    End Function
#End Region

#Region "___293__294_____Grad"
    ''' <summary>
    ''' Version-only step: 293 or 294 gives 294; any other text, including an empty string, throws.
    ''' </summary>
    Private Function sesiunea_293____294(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "293"
                versiuneNoua = "294"
            Case "294"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_293____294(versiuneNoua)

    End Function
#End Region

#Region "___294__295_____Grad"
    ''' <summary>
    ''' Version-only step from 294 to 295, with one recursive call for 294 and an immediate return
    ''' for 295.
    ''' </summary>
    Private Function sesiunea_294____295(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "294"
                versiuneNoua = "295"
            Case "295"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_294____295(versiuneNoua)

    End Function
#End Region

#Region "___295__296_____Grad"
    ''' <summary>
    ''' Version-only step: 295 recurses with 296 and 296 is returned as is.
    ''' </summary>
    Private Function sesiunea_295____296(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "295"
                versiuneNoua = "296"
            Case "296"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_295____296(versiuneNoua)

    End Function
#End Region

#Region "___296__297_____Grad"
    ''' <summary>
    ''' Version-only step from 296 to 297; 298 or later is outside its cases and throws.
    ''' </summary>
    Private Function sesiunea_296____297(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "296"
                versiuneNoua = "297"
            Case "297"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Apelul recursiv.
        Return sesiunea_296____297(versiuneNoua)

    End Function
#End Region

#Region "___297__298_____Grad"
    ''' <summary>
    ''' Last of the plain steps: 297 recurses with 298, which returns 298, the value the 298 to 299
    ''' function below accepts as its start.
    ''' </summary>
    Private Function sesiunea_297____298(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "297"
                versiuneNoua = "298"
            Case "298"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Obligatoriu apelul recursiv la final.
        Return sesiunea_297____298(versiuneNoua)

    End Function
#End Region

#Region "___298__299_____Grad"
    ''' <summary>
    ''' Runs the sub-version chain from 298 to 299. Each Case runs one migration routine and names
    ''' the next sub-version, and the recursive call at the end carries on until 299 is returned.
    ''' Starting from 298, every routine runs in order; starting from 298.0012, only the routines
    ''' from that case onward run. If a routine throws, the recursion stops there and the exception
    ''' reaches the caller with no version returned.
    ''' </summary>
    Private Function sesiunea_298____299(ByVal versiuneVeche As String) As String

        'Determinam versiunea care o va inlocui pe cea existenta.
        'Daca nu exista asa versiune informativa vom arunca o exceptie.
        Dim versiuneNoua As String
        ' Sub-versions are matched as exact text with a four-digit suffix, so 298.1 does not match
        ' 298.0001 and throws.
        Select Case versiuneVeche

            Case "298"
                Call sesiunea_298_0000____298_0001_Melrerix_EliminareColoaneAutoNumber()
                versiuneNoua = "298.0001"

            Case "298.0001"
                Call sesiunea_298_0001____298_0002_Melrerix_corectareViewUtilizatori()
                versiuneNoua = "298.0002"

            Case "298.0002"
                Call sesiunea_298_0002____298_0003_Dalrovio_AdaugColoanaDecont()
                versiuneNoua = "298.0003"

            Case "298.0003"
                Call sesiunea_298_0003____298_0004_Dalrovio_AdaugColoaneGrupResursa()
                versiuneNoua = "298.0004"

            Case "298.0004"
                Call sesiunea_298_0004____298_0005_Melrerix_AdaugareColoaneDosarRaportare()
                versiuneNoua = "298.0005"

            Case "298.0005"
                Call sesiunea_298_0005____298_0006_Garvaza_UpdatezPozitieElementeAntet()
                versiuneNoua = "298.0006"

            Case "298.0006"
                Call sesiunea_298_0006____298_0004_Dalrovio_AdaugColoaneStructura()
                versiuneNoua = "298.0007"

            Case "298.0007"
                ' Comes after 298.0004, whose routine creates the DosarRaportare filter columns
                ' that this routine fills in.
                Call sesiunea_298_0007____298_0008_Melrerix_ActualizareDosarRaportareExistente()
                versiuneNoua = "298.0008"

            Case "298.0008"
                ' The Simbol columns added here and at 298.0009 exist before 298.0011 rewrites
                ' addModEchipament to insert into Echipamente.Simbol.
                Call sesiunea_298_0008____298_0009_Melrerix_AdaugareCampuriSimbol()
                versiuneNoua = "298.0009"

            Case "298.0009"
                Call sesiunea_298_0009____298_0010_Melrerix_AdaugareCampuriSimbol2()
                versiuneNoua = "298.0010"

            Case "298.0010"
                Call sesiunea_298_0010____298_0011_Melrerix_ModificareProceduraStocataAdaugareEchipament()
                versiuneNoua = "298.0011"

            Case "298.0011"
                ' Replaces the procedure body installed at 298.0010, since ALTER PROCEDURE
                ' overwrites the whole definition.
                Call sesiunea_298_0011____298_0012_Melrerix_ModificareProceduraStocataAdaugareEchipament()
                versiuneNoua = "298.0012"

            Case "298.0012"
                Call sesiunea_298_0012____298_0013_Dalrovio_AdaugColoanaGrupResursa()
                versiuneNoua = "298.0013"

            Case "298.0013"
                Call sesiunea_298_0013____298_0014_Dalrovio_AdaugTabelLegaturaStructuri()
                versiuneNoua = "298.0014"

            Case "298.0014"
                Call sesiunea_298_0014____298_0015_Dalrovio_PopulezTabelLegaturaStructuri()
                versiuneNoua = "298.0015"

            Case "298.0015"
                Call sesiunea_298_0015____298_0016_Dalrovio_AdaugRaportNou()
                versiuneNoua = "298.0016"

            Case "298.0016"
                Call sesiunea_298_0016____298_0017_Dalrovio_ModificPozitieRapoarte()
                versiuneNoua = "298.0017"

            Case "298.0017"
                Call sesiunea_298_0017____298_0018_Garvaza_OptiuniRaportare_KmParcursi_DefaulfTrue()
                versiuneNoua = "298.0018"

            Case "298.0018"
                Call sesiunea_298_0018____298_0019_Garvaza_Curat2ListeAnexe()
                versiuneNoua = "298.0019"

            ' No migration runs for the final sub-version; it only moves the database to 299,
            ' which the next recursive pass returns.
            Case "298.0019"
                versiuneNoua = "299"

            Case "299"
                Return versiuneVeche

            ' Any version outside 298, 298.0001 to 298.0019 and 299 throws, including 297.
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        'Obligatoriu apelul recursiv la final.
        Return sesiunea_298____299(versiuneNoua)
    End Function

    '-------------------298 0 - 13.01.2014 - eliminare coloane Id autonumber--------------

    Private Sub sesiunea_298_0000____298_0001_Melrerix_EliminareColoaneAutoNumber()
        ' Replaces the surrogate Id key of GrupuriSecuritateAtribuite with a composite key. The
        ' primary key is dropped first because SQL Server will not drop a column that a constraint
        ' still uses. Each statement goes through its own executeNonQuery call, and only the last
        ' row count stays in _NrLiniiAfectate.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritateAtribuite DROP CONSTRAINT PK_GrupuriSecuritateAtribuite")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritateAtribuite DROP COLUMN Id")
        ' Both key columns are made NOT NULL before the composite primary key is added, since SQL
        ' Server rejects a primary key over nullable columns. The ALTER fails if any row still
        ' holds NULL, and the key creation fails if two rows share the same user and group pair.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritateAtribuite ALTER COLUMN [IdUtilizator] [int] NOT NULL")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritateAtribuite ALTER COLUMN [IdGrupuriSecuritate] [int] NOT NULL")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritateAtribuite ADD CONSTRAINT [PK_GrupuriSecuritateAtribuite] PRIMARY KEY  " & vbCrLf & _
                                           "(" & vbCrLf & _
                                           vbTab & "[IdUtilizator],[IdGrupuriSecuritate]" & vbCrLf & _
                                           ")")
        ' The three foreign keys that point at Utilizatori are dropped before its primary key can
        ' be dropped; they are recreated below against the new idUtilizator column.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritateAtribuite DROP CONSTRAINT FK_GrupuriSecuritateAtribuite_Utilizatori")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE Structura DROP CONSTRAINT FK____Structura____Utilizator")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE " & vbTab & "Link_Structura_Utilizatori DROP CONSTRAINT FK_Utilizatori_Link_Structura_Utilizatori")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE Utilizatori DROP CONSTRAINT [PK_Utilizatori]")
        ' The new key column starts out nullable so it can be added to a table that already has
        ' rows. It is filled from id in a separate call, because a column added in one batch
        ' cannot be referenced by a later statement of that same batch.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [dbo].[Utilizatori] ADD idUtilizator [int] NULL")
        _NrLiniiAfectate = executeNonQuery("UPDATE Utilizatori SET idUtilizator = id")
        ' Made NOT NULL only after the copy, so every existing row already has a value; a user row
        ' with a NULL id would make this statement fail.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE Utilizatori ALTER COLUMN idUtilizator int not null")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE Utilizatori ADD CONSTRAINT [PK_Utilizatori] PRIMARY KEY (idUtilizator)")
        ' id is dropped only after its values were copied and the new key is in place. Because the
        ' values are unchanged, the existing IdUtilizator and codUtilizator values in the
        ' referencing tables still match when the foreign keys are recreated.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE Utilizatori DROP COLUMN id")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [dbo].[GrupuriSecuritateAtribuite]  ADD  CONSTRAINT [FK_GrupuriSecuritateAtribuite_Utilizatori] FOREIGN KEY([IdUtilizator])" & vbCrLf & _
                                           "REFERENCES [dbo].[Utilizatori] ([idUtilizator])")
        ' Structura's link to Utilizatori is recreated with ON UPDATE CASCADE and ON DELETE SET
        ' NULL, so changing a user key rewrites codUtilizator and deleting a user clears it. The
        ' other two foreign keys are recreated without these actions, so deleting a user they
        ' reference is refused.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [dbo].[Structura]  ADD  CONSTRAINT [FK____Structura____Utilizator] FOREIGN KEY([codUtilizator])" & vbCrLf & _
                                           "REFERENCES [dbo].[Utilizatori] ([idUtilizator])" & vbCrLf & _
                                           "ON UPDATE CASCADE" & vbCrLf & _
                                           "ON DELETE SET NULL")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [dbo].[Link_Structura_Utilizatori] ADD  CONSTRAINT [FK_Utilizatori_Link_Structura_Utilizatori] FOREIGN KEY([codUtilizator])" & vbCrLf & _
                                           "REFERENCES [dbo].[Utilizatori] ([idUtilizator])")
        ' GrupuriSecuritate is converted the same way, but here the new column is added and filled
        ' before the dependent foreign keys are dropped; that order still works because only the
        ' primary key drop needs those keys gone.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritate ADD idGrupSecuritate INT NULL")
        _NrLiniiAfectate = executeNonQuery("UPDATE GrupuriSecuritate SET idGrupSecuritate = Id")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritate ALTER COLUMN idGrupSecuritate INT NOT NULL")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE DrepturiAccesAtribuite DROP CONSTRAINT FK_DrepturiAccesAtribuite_GrupuriSecuritate")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE Link_Structura_GrupuriSecuritate DROP CONSTRAINT FK_GrupuriSecuritate_Link_Structura_GrupuriSecuritate")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritateAtribuite DROP CONSTRAINT FK_GrupuriSecuritateAtribuite_GrupuriSecuritate")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritate DROP CONSTRAINT [PK_GrupuriSecuritate]")
        ' Dropping id and keying on idGrupSecuritate keeps the same values as before, so
        ' IdGrupuriSecuritate and codGrupSecuritate in the three referencing tables still match
        ' the recreated foreign keys.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritate DROP COLUMN id")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE GrupuriSecuritate ADD CONSTRAINT [PK_GrupuriSecuritate] PRIMARY KEY (idGrupSecuritate)")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [dbo].[DrepturiAccesAtribuite]  ADD  CONSTRAINT [FK_DrepturiAccesAtribuite_GrupuriSecuritate] FOREIGN KEY([IdGrupuriSecuritate])" & vbCrLf & _
                                           "REFERENCES [dbo].[GrupuriSecuritate] ([idGrupSecuritate])")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [dbo].[Link_Structura_GrupuriSecuritate]  ADD  CONSTRAINT [FK_GrupuriSecuritate_Link_Structura_GrupuriSecuritate] FOREIGN KEY([codGrupSecuritate])" & vbCrLf & _
                                          "REFERENCES [dbo].[GrupuriSecuritate] ([idGrupSecuritate])")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [dbo].[GrupuriSecuritateAtribuite]  ADD  CONSTRAINT [FK_GrupuriSecuritateAtribuite_GrupuriSecuritate] FOREIGN KEY([IdGrupuriSecuritate])" & vbCrLf & _
                                          "REFERENCES [dbo].[GrupuriSecuritate] ([idGrupSecuritate])")
        ' DrepturiAccesAtribuite gets the same treatment as GrupuriSecuritateAtribuite: drop its
        ' primary key, drop Id, force both columns NOT NULL, then key the table on the pair.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [DrepturiAccesAtribuite]" & vbCrLf & _
                                           "DROP CONSTRAINT [PK_DrepturiAccesAtribuite]")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [DrepturiAccesAtribuite]" & vbCrLf & _
                                           "DROP COLUMN Id")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [DrepturiAccesAtribuite]" & vbCrLf & _
                                           "ALTER COLUMN " & vbTab & "[IdGrupuriSecuritate] [int] NOT NULL")
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [DrepturiAccesAtribuite]" & vbCrLf & _
                                           "ALTER COLUMN " & vbTab & vbTab & "[IdDrepturiAcces] [int] NOT NULL")
        ' Duplicate group and right pairs left over from the Id-keyed table would make this
        ' constraint fail.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE [DrepturiAccesAtribuite]" & vbCrLf & _
                                           "ADD CONSTRAINT [PK_DrepturiAccesAtribuite] PRIMARY KEY " & vbCrLf & _
                                           "(" & vbCrLf & vbTab & _
                                           "[idGrupuriSecuritate], [idDrepturiAcces]" & vbCrLf & ")" & vbCrLf)

    End Sub

    '---------------------298 0001 - 01.02.2014 - corectare view utilizatori--------

    Private Sub sesiunea_298_0001____298_0002_Melrerix_corectareViewUtilizatori()
        ' Redefines vUtilizatori with the same filter after the previous step renamed the key. A
        ' view written with SELECT * keeps the column list it had when it was last defined, so
        ' without this ALTER the view would not reflect the dropped id and the new idUtilizator.
        _NrLiniiAfectate = executeNonQuery("ALTER VIEW [dbo].[vUtilizatori]" & vbCrLf & _
                                           "AS" & vbCrLf & _
                                           "SELECT     dbo.Utilizatori.*" & vbCrLf & _
                                           "FROM         dbo.Utilizatori" & vbCrLf & _
                                           "WHERE     (Vizibil = 1)")
    End Sub

    '------------------298 0002 - 10.02.2014 - adaug col VersiuneDecont --------
    Private Sub sesiunea_298_0002____298_0003_Dalrovio_AdaugColoanaDecont()
        ' The new column is nullable with no default, so existing rows are set to 0 in a separate
        ' call; rows inserted later get NULL unless the application supplies a value.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE Decont ADD VersiuneDecont BIGINT")
        _NrLiniiAfectate = executeNonQuery("UPDATE Decont SET VersiuneDecont=0")
    End Sub

    '-------------------298 0003 - 15.02.2014 - adaug cate col in tabela GrupResursa + GrupResursaDecont_Calculat-------
    Private Sub sesiunea_298_0003____298_0004_Dalrovio_AdaugColoaneGrupResursa()
        ' Adds ProcentMaterialMarunt through the shared helper with the flags False, True, False;
        ' 298.0012 calls the same helper for ValoarePunct with all three True.
        AdaugareColoaneGrupResursaGrupResursaDecont_Calculat("P_r_o_t_o_t_i_p", "ProcentMaterialMarunt", False, True, False)
    End Sub

    '------------------298 0004 - 27.02.2014 - adaug 8 coloane DosarRaportare-------
    Private Sub sesiunea_298_0004____298_0005_Melrerix_AdaugareColoaneDosarRaportare()
        Dim strSql As String
        ' All eight columns are added as nullable in one statement, so existing DosarRaportare
        ' rows hold NULL in each of them until 298.0007 sets the six BIT flags. The two DATETIME
        ' columns are left NULL by that step too.
        strSql = "ALTER TABLE DosarRaportare " & vbCrLf & _
        "ADD " & vbCrLf & _
        vbTab & "FiltrareDeviz BIT," & vbCrLf & _
        vbTab & "FiltrareListeEchipamente BIT," & vbCrLf & _
        vbTab & "FiltrareDeconturi BIT," & vbCrLf & _
        vbTab & "FiltrareExtraseResurseSP BIT," & vbCrLf & _
        vbTab & "FiltrareOfertari BIT," & vbCrLf & _
        vbTab & "FiltrareInterval BIT," & vbCrLf & _
        vbTab & "DataInceputFiltrare DATETIME," & vbCrLf & _
        vbTab & "DataSfarsitFiltrare DATETIME"

        ' The row count is not kept here, unlike the routines that assign _NrLiniiAfectate.
        executeNonQuery(strSql)
    End Sub

    '-------------------298 0005 - 04.03.2014 - Updatez pozitiile elementelor antet-------
    Private Sub sesiunea_298_0005____298_0006_Garvaza_UpdatezPozitieElementeAntet()
        Dim strSql As String
        ' Ten UPDATEs separated by semicolons go to the server as one batch in one call. Where two
        ' option codes share a statement, both rows get the same Pozitie; for example, rows with
        ' codOptiune 61 or 166 both get 7. Rows with other codes keep their Pozitie, and the only
        ' filter is codOptiune, so every structure's rows are changed.
        strSql = "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=1 WHERE codOptiune=164 ;" & vbCrLf & _
        "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=2 WHERE codOptiune=165 ;" & vbCrLf & _
        "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=3 WHERE codOptiune=171 ;" & vbCrLf & _
        "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=4 WHERE codOptiune=131 ;" & vbCrLf & _
        "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=5 WHERE codOptiune=160 ;" & vbCrLf & _
        "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=6 WHERE codOptiune=60 OR codOptiune=130 ;" & vbCrLf & _
        "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=7 WHERE codOptiune=61 OR codOptiune=166 ;" & vbCrLf & _
        "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=8 WHERE codOptiune=62 OR codOptiune=167 ;" & vbCrLf & _
        "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=9 WHERE codOptiune=104 OR codOptiune=168 ;" & vbCrLf & _
        "UPDATE Link_OptiuniRaportare_Structura SET Pozitie=10 WHERE codOptiune=105 OR codOptiune=169 ;"

        executeNonQuery(strSql)
    End Sub

    '------------------298 0006 - 06.03.2014 - adaug coloane Structura----------------------
    Private Sub sesiunea_298_0006____298_0004_Dalrovio_AdaugColoaneStructura()
        ' Each call passes a column name and its SQL type as one string; all seven new columns are
        ' FLOAT.
        AdaugareColoana_Structura("ValoareRecapitulatieMaterial FLOAT")
        AdaugareColoana_Structura("ValoareRecapitulatieManopera FLOAT")
        AdaugareColoana_Structura("ValoareRecapitulatieUtilaj FLOAT")
        AdaugareColoana_Structura("ValoareRecapitulatieTransport FLOAT")
        AdaugareColoana_Structura("ValoareRecapitulatieTransportTRA FLOAT")
        AdaugareColoana_Structura("ValoareRecapitulatieTransportSantier FLOAT")
        AdaugareColoana_Structura("ValoareRecapitulatieTransportFraht FLOAT")
    End Sub

    '-------------------298 0007 - 07.03.2014 - actualizare DosarRaportare-------
    Private Sub sesiunea_298_0007____298_0008_Melrerix_ActualizareDosarRaportareExistente()
        Dim strSql As String
        ' With no WHERE clause, every existing DosarRaportare row gets Deviz, ListeEchipamente and
        ' Deconturi filtering on and the other three flags off. CAST of the strings 'True' and
        ' 'False' to BIT gives 1 and 0 in SQL Server, and rows created after this step are not
        ' touched.
        strSql = "UPDATE DosarRaportare " & vbCrLf & _
        "SET " & vbCrLf & _
        vbTab & "FiltrareDeviz = CAST('True' AS BIT)," & vbCrLf & _
        vbTab & "FiltrareListeEchipamente = CAST('True' AS BIT)," & vbCrLf & _
        vbTab & "FiltrareDeconturi = CAST('True' AS BIT)," & vbCrLf & _
        vbTab & "FiltrareExtraseResurseSP = CAST('False' AS BIT)," & vbCrLf & _
        vbTab & "FiltrareOfertari = CAST('False' AS BIT)," & vbCrLf & _
        vbTab & "FiltrareInterval = CAST('False' AS BIT)"
        executeNonQuery(strSql)
    End Sub

    '---------------298 0008 - 20.03.2015 - Adaugare campuri simbol in tabelele Echipamente si Echipament ----------
    Private Sub sesiunea_298_0008____298_0009_Melrerix_AdaugareCampuriSimbol()
        Dim strSql As String

        'Tabela Echipamente
        If getIntegerValue(executeScalar("SELECT COUNT(*) FROM information_schema.columns WHERE table_name = 'Echipamente' AND column_name = 'Simbol'")) = 0 Then
            strSql =
                (
                "ALTER TABLE Echipamente ADD Simbol varchar(max)"
                )

            executeNonQuery(strSql)
        End If

        'Tabela Echipament
        If getIntegerValue(executeScalar("SELECT COUNT(*) FROM information_schema.columns WHERE table_name = 'Echipament' AND column_name = 'Simbol'")) = 0 Then
            strSql =
                (
                "ALTER TABLE Echipament ADD Simbol varchar(max)"
                )

            executeNonQuery(strSql)
        End If
    End Sub

    '---------------298 0009 - 20.03.2015 - Adaugare camp simbol in tabela EchipamentDecont ----------
    Private Sub sesiunea_298_0009____298_0010_Melrerix_AdaugareCampuriSimbol2()
        Dim strSql As String

        'Tabela EchipamentDecont
        If getIntegerValue(executeScalar("SELECT COUNT(*) FROM information_schema.columns WHERE table_name = 'EchipamentDecont' AND column_name = 'Simbol'")) = 0 Then
            strSql = "ALTER TABLE EchipamentDecont ADD Simbol varchar(max)"
            executeNonQuery(strSql)
        End If
    End Sub

    '-------------------298 0010 - 20.03.2015 - Modificare procedura stocata adaugare echipament ----------
    Private Sub sesiunea_298_0010____298_0011_Melrerix_ModificareProceduraStocataAdaugareEchipament()
        Dim strSql As String
        ' Replaces the whole body of addModEchipament; this version takes @Simbol but leaves it
        ' out of the Echipamente insert, and the next step's version writes it. The procedure
        ' inserts the equipment row, a technical sheet link only when @codFisaTehnica is not NULL,
        ' a price row and a group link, then returns @codEchipament as a one-row result. SET
        ' NOCOUNT ON keeps row-count messages from coming before that result, and @codFisaTehnica,
        ' @PretManopera and @AlteCheltuieli default to NULL when callers omit them.
        strSql = "ALTER PROCEDURE [dbo].[addModEchipament] " & vbCrLf & _
        vbTab & "@codEchipament bigint, " & vbCrLf & _
        vbTab & "@codPretEchipament bigint, " & vbCrLf & _
        vbTab & "@Simbol nvarchar(MAX), " & vbCrLf & _
        vbTab & "@Denumire nvarchar(MAX), " & vbCrLf & _
        vbTab & "@codFisaTehnica bigint = null, " & vbCrLf & _
        vbTab & "@UM varchar(20), " & vbCrLf & _
        vbTab & "@Pret FLOAT, " & vbCrLf & _
        vbTab & "@Moneda varchar(20), " & vbCrLf & _
        vbTab & "@codPartener bigint, " & vbCrLf & _
        vbTab & "@Data datetime," & vbCrLf & _
        vbTab & "@PretManopera FLOAT = null, " & vbCrLf & _
        vbTab & "@PretManoperaMoneda VarChar(255)," & vbCrLf & _
        vbTab & "@AlteCheltuieli FLOAT = null, " & vbCrLf & _
        vbTab & "@AlteCheltuieliMoneda VarChar(255)," & vbTab & vbCrLf & _
        vbTab & "@codGrupEchipamente Integer" & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "SET NOCOUNT ON; " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "INSERT INTO Echipamente (codEchipament, Denumire, UM, pretAlteChelt, pretAlteCheltMoneda, pretManopera, pretManoperaMoneda, codPartener) " & vbCrLf & _
        vbTab & "VALUES (@codEchipament, @Denumire, @UM, @AlteCheltuieli, @AlteCheltuieliMoneda, @PretManopera, @PretManoperaMoneda, @codPartener) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codFisaTehnica IS NOT NULL " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO Link_Echipamente_FisaTehnica (codEchipament, codFisaTehnica) " & vbCrLf & _
        vbTab & vbTab & "VALUES (@codEchipament, @codFisaTehnica) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "INSERT INTO PretEchipament (codEchipament, codPretEchipament, Data, Moneda, Pret) " & vbCrLf & _
        vbTab & "VALUES (@codEchipament, @codPretEchipament, @Data, @Moneda, @Pret) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "INSERT INTO Link_Echipamente_GrupEchipamente (codGrupEchipamente, codEchipamente) " & vbCrLf & _
        vbTab & vbTab & "VALUES (@codGrupEchipamente, @codEchipament)" & vbCrLf & _
        vbCrLf & _
        vbTab & "SELECT @codEchipament " & vbCrLf & _
        " " & vbCrLf & _
        "END" & vbTab & " "
        executeNonQuery(strSql)
    End Sub

    '-------------------298 0011 - 27.03.2015 - Modificare procedura stocata adaugare echipament ----------
    Private Sub sesiunea_298_0011____298_0012_Melrerix_ModificareProceduraStocataAdaugareEchipament()
        Dim strSql As String
        ' Same definition as the previous step except that Simbol is now part of the Echipamente
        ' insert, so the Simbol column added at 298.0008 must exist when this ALTER runs.
        strSql = "ALTER PROCEDURE [dbo].[addModEchipament] " & vbCrLf & _
        vbTab & "@codEchipament bigint, " & vbCrLf & _
        vbTab & "@codPretEchipament bigint, " & vbCrLf & _
        vbTab & "@Simbol nvarchar(MAX), " & vbCrLf & _
        vbTab & "@Denumire nvarchar(MAX), " & vbCrLf & _
        vbTab & "@codFisaTehnica bigint = null, " & vbCrLf & _
        vbTab & "@UM varchar(20), " & vbCrLf & _
        vbTab & "@Pret FLOAT, " & vbCrLf & _
        vbTab & "@Moneda varchar(20), " & vbCrLf & _
        vbTab & "@codPartener bigint, " & vbCrLf & _
        vbTab & "@Data datetime," & vbCrLf & _
        vbTab & "@PretManopera FLOAT = null, " & vbCrLf & _
        vbTab & "@PretManoperaMoneda VarChar(255)," & vbCrLf & _
        vbTab & "@AlteCheltuieli FLOAT = null, " & vbCrLf & _
        vbTab & "@AlteCheltuieliMoneda VarChar(255)," & vbTab & vbCrLf & _
        vbTab & "@codGrupEchipamente Integer" & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "SET NOCOUNT ON; " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "INSERT INTO Echipamente (codEchipament, Simbol, Denumire, UM, pretAlteChelt, pretAlteCheltMoneda, pretManopera, pretManoperaMoneda, codPartener) " & vbCrLf & _
        vbTab & "VALUES (@codEchipament, @Simbol, @Denumire, @UM, @AlteCheltuieli, @AlteCheltuieliMoneda, @PretManopera, @PretManoperaMoneda, @codPartener) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codFisaTehnica IS NOT NULL " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO Link_Echipamente_FisaTehnica (codEchipament, codFisaTehnica) " & vbCrLf & _
        vbTab & vbTab & "VALUES (@codEchipament, @codFisaTehnica) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "INSERT INTO PretEchipament (codEchipament, codPretEchipament, Data, Moneda, Pret) " & vbCrLf & _
        vbTab & "VALUES (@codEchipament, @codPretEchipament, @Data, @Moneda, @Pret) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "INSERT INTO Link_Echipamente_GrupEchipamente (codGrupEchipamente, codEchipamente) " & vbCrLf & _
        vbTab & vbTab & "VALUES (@codGrupEchipamente, @codEchipament)" & vbCrLf & _
        vbCrLf & _
        vbTab & "SELECT @codEchipament " & vbCrLf & _
        " " & vbCrLf & _
        "END" & vbTab & " "
        executeNonQuery(strSql)
    End Sub

    '--------298 0012 - 27.03.2014 - adaug col ValoarePunct ----------
    Private Sub sesiunea_298_0012____298_0013_Dalrovio_AdaugColoanaGrupResursa()
        ' Adds ValoarePunct through the same helper used at 298.0003, this time with all three
        ' flags True.
        AdaugareColoaneGrupResursaGrupResursaDecont_Calculat("P_r_o_t_o_t_i_p", "ValoarePunct", True, True, True)
    End Sub

    '--------298 0013 - 28.03.2014 - tabel leg sitPlata-decont ----------
    Private Sub sesiunea_298_0013____298_0014_Dalrovio_AdaugTabelLegaturaStructuri()
        Dim strSql As String

        ' The primary key is on codStructuraDecont alone, so each decont structure appears in at
        ' most one row with a single codStructuraSituatiePlata, while one
        ' codStructuraSituatiePlata value may appear for many deconts. IGNORE_DUP_KEY = OFF makes
        ' a second insert for the same decont fail with an error instead of being skipped.
        strSql = vbTab & "CREATE TABLE Link_SituatiiPlata_Decont" & vbCrLf & _
        vbTab & "(" & vbCrLf & _
        vbTab & vbTab & "codStructuraSituatiePlata bigint NOT NULL," & vbCrLf & _
        vbTab & vbTab & "codStructuraDecont bigint NOT NULL," & vbCrLf & _
        vbTab & vbTab & "PRIMARY KEY CLUSTERED " & vbCrLf & _
        vbTab & vbTab & "(" & vbCrLf & _
        vbTab & vbTab & vbTab & "codStructuraDecont ASC" & vbCrLf & _
        vbTab & vbTab & ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        vbTab & ") ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSql)

        ' Sent in a second call, once the table exists. Deleting or renumbering a Structura row
        ' deletes or updates its link rows, and only codStructuraDecont is tied to Structura by a
        ' foreign key here.
        strSql = vbTab & "ALTER TABLE Link_SituatiiPlata_Decont" & vbCrLf & _
        vbTab & "ADD  CONSTRAINT FK____Link_SituatiiPlata_Decont____Structura" & vbCrLf & _
        vbTab & "FOREIGN KEY(codStructuraDecont)" & vbCrLf & _
        vbTab & "REFERENCES Structura (codStructura)" & vbCrLf & _
        vbTab & "ON UPDATE CASCADE" & vbCrLf & _
        vbTab & "ON DELETE CASCADE"
        _NrLiniiAfectate = executeNonQuery(strSql)

    End Sub

#End Region
#End Region
End Class
