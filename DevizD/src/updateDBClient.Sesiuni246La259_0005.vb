' Upgrade steps that move a client database from version 246 to 260 by changing its schema and
' data. Each sesiunea_X____Y function takes the stored version string, runs the step registered
' for it, moves the string to the next sub-version (such as "247.0001") and calls itself again
' until it reaches Y, which it returns. Each step sub sends SQL through executeNonQuery or
' executeScalar or calls a helper of the partial class. The steps must run once each and in order,
' because later ones depend on earlier ones and most ALTER TABLE ADD statements fail if the column
' already exists.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare
Imports Utilitare
Imports System.Data.SqlClient
Imports FormatareControale
Imports DataSourceComponents
Imports PMClase
Imports System.Runtime.CompilerServices

Partial Public Class updateDBClient

    ''' <summary>
    ''' Trace: "246" runs the date propagation and becomes "246.0001"; the recursive call turns that
    ''' into "247"; the next call returns "247". An input of "247" returns at once with no work. Any
    ''' other string, such as "245" or "247.0001", throws.
    ''' </summary>
    Private Function sesiunea_246____247(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "246" : sesiunea_246_0000____246_0001_Melrerix_Propagare_Data_Situatii_Plata() : versiuneVeche = "246.0001"
            Case "246.0001" : versiuneVeche = "247"
            Case "247" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_246____247(versiuneVeche)
    End Function
    ''' <summary>
    ''' Makes dates agree down two levels below every Structura row with Nivel 1011. Children take
    ''' the parent's Data, and then grandchildren take their parent's Data.
    ''' </summary>
    Private Sub sesiunea_246_0000____246_0001_Melrerix_Propagare_Data_Situatii_Plata()
        Dim strSQL As String = _
            "UPDATE    Structura" & vbCrLf & _
            "SET              Data = SP.Data" & vbCrLf & _
            "FROM         Structura AS SP INNER JOIN" & vbCrLf & _
            "                      Structura ON SP.codStructura = Structura.codParinte AND SP.Data <> Structura.Data" & vbCrLf & _
            "WHERE     (SP.Nivel = " & CStr(1011L) & ")"
        ' This must run before the second UPDATE. The second copies Data from the now-corrected
        ' children, so both levels end up with the level-1011 date. Rows whose Data is NULL on
        ' either side never match the <> test and are left unchanged.
        executeNonQuery(strSQL)
        ' SP is the level-1011 row, SPCopii is its child and the unaliased Structura is the
        ' grandchild being updated.
        strSQL = _
            "UPDATE    Structura" & vbCrLf & _
            "SET              Data = SPCopii.Data" & vbCrLf & _
            "FROM         Structura AS SP INNER JOIN" & vbCrLf & _
            "                      Structura AS SPCopii ON SP.codStructura = SPCopii.codParinte INNER JOIN" & vbCrLf & _
            "                      Structura ON SPCopii.codStructura = Structura.codParinte AND SPCopii.Data <> Structura.Data" & vbCrLf & _
            "WHERE     (SP.Nivel = " & CStr(1011L) & ")"
        executeNonQuery(strSQL)
    End Sub
    ''' <summary>
    ''' Trace: "247" runs four column steps in turn (247.0001 to 247.0004), then "247.0004" runs the
    ''' empty release step and yields "248". This is returned on the next call.
    ''' </summary>
    Private Function sesiunea_247____248(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "247" : sesiunea_247_0000____247_0001_Dalrovio_AdaugareColoanaTransportSantierResursa() : versiuneVeche = "247.0001"
            Case "247.0001" : sesiunea_247_0001____247_0002_Dalrovio_AdaugColoaneGreutateTransportSantier() : versiuneVeche = "247.0002"
            Case "247.0002" : sesiunea_247_0002____247_0003_Dalrovio_AdaugColoaneGreutateTransportSantier() : versiuneVeche = "247.0003"
            Case "247.0003" : sesiunea_247_0003____247_0004_Dalrovio_AdaugColoaneGreutateTransportSantier() : versiuneVeche = "247.0004"
            Case "247.0004" : sesiunea_LansareVersiune248() : versiuneVeche = "248"
            Case "248" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_247____248(versiuneVeche)
    End Function
    ''' <summary>
    ''' Each ALTER adds a NOT NULL BIT column with default 1. SQL Server fills existing rows with
    ''' the default, so every current Resursa and ResursaDecont row starts as 1.
    ''' </summary>
    Private Sub sesiunea_247_0000____247_0001_Dalrovio_AdaugareColoanaTransportSantierResursa()
        Dim strSQL As String

        strSQL = _
        "ALTER TABLE Resursa           ADD ResursaTransportataSantier  BIT NOT NULL DEFAULT CAST(1 AS BIT)"
        executeNonQuery(strSQL)
        strSQL = _
        "ALTER TABLE ResursaDecont     ADD ResursaTransportataSantier  BIT NOT NULL DEFAULT CAST(1 AS BIT)"
        executeNonQuery(strSQL)
    End Sub
    Private Sub sesiunea_247_0001____247_0002_Dalrovio_AdaugColoaneGreutateTransportSantier()
        ' The two calls pass the column names in different argument positions and run in this
        ' order. The second call names GreutateSantier, the column that the next two steps also
        ' add to Structura and Link_Decont_Deviz.
        AdaugareColoaneGrupResursaGrupResursaDecont_Calculat("GreutateMateriale", "P_r_o_t_o_t_i_p", True, True, True)
        AdaugareColoaneGrupResursaGrupResursaDecont_Calculat("P_r_o_t_o_t_i_p", "GreutateSantier", True, True, True)
    End Sub
    Private Sub sesiunea_247_0002____247_0003_Dalrovio_AdaugColoaneGreutateTransportSantier()
        AdaugareColoana_Structura("GreutateSantier FLOAT")
    End Sub
    Private Sub sesiunea_247_0003____247_0004_Dalrovio_AdaugColoaneGreutateTransportSantier()
        AdaugareColoana_Link_Decont_Deviz_Calculat("GreutateSantier FLOAT")
    End Sub
    ''' <summary>
    ''' Does no work. The dispatcher still moves from "247.0004" to "248" through it.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune248()
    End Sub
    ''' <summary>
    ''' Advances "248" to "249" with no database change. It returns "249" on the second call and
    ''' throws for any other input.
    ''' </summary>
    Private Function sesiunea_248____249(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "248" : versiuneVeche = "249"
            Case "249" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_248____249(versiuneVeche)
    End Function
    ''' <summary>
    ''' Advances "249" to "250" with no database change, following the same pattern as the other
    ''' empty sessions.
    ''' </summary>
    Private Function sesiunea_249____250(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "249" : versiuneVeche = "250"
            Case "250" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_249____250(versiuneVeche)
    End Function
    ''' <summary>
    ''' One real step: "250" adds the computer-name column, then "250.0001" becomes "251".
    ''' </summary>
    Private Function sesiunea_250____251(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "250" : sesiunea_250_0000____250_0001_Melrerix_AdaugColoaneNumeCalculator() : versiuneVeche = "250.0001"
            Case "250.0001" : versiuneVeche = "251"
            Case "251" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_250____251(versiuneVeche)
    End Function
    ''' <summary>
    ''' The new column is nullable varchar(MAX), so existing users get NULL. Afterwards the rows in
    ''' Utilizatori are counted. With two or fewer (including zero), a non-modal information box
    ''' recommends one user per workstation. With three or more, nothing is shown.
    ''' </summary>
    Private Sub sesiunea_250_0000____250_0001_Melrerix_AdaugColoaneNumeCalculator()
        executeNonQuery("Alter table Utilizatori ADD NumeCalculator varchar(MAX)")
        ' COUNT(Id) skips rows whose Id is NULL. CInt converts the scalar that executeScalar
        ' returns.
        Dim n As Integer = CInt(executeScalar("SELECT     COUNT(Id) AS numar FROM         Utilizatori"))
        If n <= 2 Then
            GarneTo.Utilitare.MessageBoxNonModal.Show("Pentru optimizarea lucrului in retea, incepand cu versiunea 251 se recomanda creare de utilizatori pentru fiecare statie de lucru in parte.", "Informatie", MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Three attachment steps run in order, then "251.0003" becomes "252".
    ''' </summary>
    Private Function sesiunea_251____252(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "251" : sesiunea_251_0000____251_0001_Dalrovio_AtasezF3LaDeconturiInvestitie() : versiuneVeche = "251.0001"
            Case "251.0001" : sesiunea_251_0001____251_0002_Dalrovio_AtasezF4LaDeconturiInvestitie() : versiuneVeche = "251.0002"
            Case "251.0002" : sesiunea_251_0002____251_0003_Dalrovio_AtasezF5LaDeconturiInvestitie() : versiuneVeche = "251.0003"
            Case "251.0003" : versiuneVeche = "252"
            Case "252" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_251____252(versiuneVeche)
    End Function
    ''' <summary>
    ''' Calls the helper with 33 as its first value for each of the five values 1401 through 1405.
    ''' Each value is passed as both the second and the third argument, with the atasatSecundar
    ''' collection type and True.
    ''' </summary>
    Private Sub sesiunea_251_0000____251_0001_Dalrovio_AtasezF3LaDeconturiInvestitie()
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(33L, 1401L, 1401L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(33L, 1402L, 1402L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(33L, 1403L, 1403L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(33L, 1404L, 1404L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(33L, 1405L, 1405L, enum_tipuriColectii.atasatSecundar, True)
    End Sub
    ''' <summary>
    ''' Same pattern as the previous step, with 34 as the first argument for the five values 1401
    ''' through 1405.
    ''' </summary>
    Private Sub sesiunea_251_0001____251_0002_Dalrovio_AtasezF4LaDeconturiInvestitie()
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(34L, 1401L, 1401L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(34L, 1402L, 1402L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(34L, 1403L, 1403L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(34L, 1404L, 1404L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(34L, 1405L, 1405L, enum_tipuriColectii.atasatSecundar, True)
    End Sub
    ''' <summary>
    ''' Same pattern again, with 35 as the first argument for the five values 1401 through 1405.
    ''' </summary>
    Private Sub sesiunea_251_0002____251_0003_Dalrovio_AtasezF5LaDeconturiInvestitie()
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(35L, 1401L, 1401L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(35L, 1402L, 1402L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(35L, 1403L, 1403L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(35L, 1404L, 1404L, enum_tipuriColectii.atasatSecundar, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(35L, 1405L, 1405L, enum_tipuriColectii.atasatSecundar, True)
    End Sub
    ''' <summary>
    ''' "252" runs the step that creates the deviz edit history table and becomes "252.0001". That
    ''' then maps to "253".
    ''' </summary>
    Private Function sesiunea_252____253(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "252" : sesiunea_252_0001____252_0002_Dalrovio_AdaugareTabelIstoricEditariDevize() : versiuneVeche = "252.0001"
            Case "252.0001" : versiuneVeche = "253"
            Case "253" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_252____253(versiuneVeche)
    End Function
    ''' <summary>
    ''' The table is created first and the foreign key added in a second batch. The constraint can
    ''' only refer to the table once it exists.
    ''' </summary>
    Private Sub sesiunea_252_0001____252_0002_Dalrovio_AdaugareTabelIstoricEditariDevize()
        Dim strSQL As String

        ' The clustered primary key on codDevizEditare allows one history row per edited deviz.
        ' codDeviz has no constraint of its own.
        strSQL = _
            vbTab & "CREATE TABLE IstoricEditariDevize" & vbCrLf & _
            vbTab & "(" & vbCrLf & _
            vbTab & vbTab & "codDeviz bigint NOT NULL," & vbCrLf & _
            vbTab & vbTab & "codDevizEditare bigint NOT NULL," & vbCrLf & _
            vbTab & vbTab & "dataBlocare datetime NULL," & vbCrLf & _
            vbTab & vbTab & "dataInchidere datetime NULL," & vbCrLf & _
            vbTab & vbTab & "numeCalculator varchar(255) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
            vbTab & vbTab & "numeUtilizator varchar(255) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
            vbTab & vbTab & "CONSTRAINT PK_IstoricEditariDevize PRIMARY KEY CLUSTERED " & vbCrLf & _
            vbTab & vbTab & "(" & vbCrLf & _
            vbTab & vbTab & vbTab & "codDevizEditare ASC" & vbCrLf & _
            vbTab & vbTab & ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
            vbTab & ") ON [PRIMARY]"
        executeNonQuery(strSQL)

        ' Links codDevizEditare to Deviz.codDeviz with cascades. Deleting a Deviz removes its
        ' history row, and changing its key updates the row.
        strSQL = _
            vbTab & "ALTER TABLE dbo.IstoricEditariDevize  WITH CHECK ADD  CONSTRAINT FK_IstoricEditariDevize_Deviz FOREIGN KEY(codDevizEditare)" & vbCrLf & _
            vbTab & "REFERENCES dbo.Deviz (codDeviz)" & vbCrLf & _
            vbTab & "ON UPDATE CASCADE" & vbCrLf & _
            vbTab & "ON DELETE CASCADE"
        executeNonQuery(strSQL)
    End Sub
    ''' <summary>
    ''' Pass-through session: "253" becomes "254" with no database change.
    ''' </summary>
    Private Function sesiunea_253____254(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "253" : versiuneVeche = "254"
            Case "254" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_253____254(versiuneVeche)
    End Function
    ''' <summary>
    ''' "254" corrects the recapitulation names and becomes "254.0001". That then maps to "255".
    ''' </summary>
    Private Function sesiunea_254____255(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "254" : sesiunea_254_0000____254_0001_Melrerix_CorectareDenumiriRecapitulatii() : versiuneVeche = "254.0001"
            Case "254.0001" : versiuneVeche = "255"
            Case "255" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_254____255(versiuneVeche)
    End Function
    ''' <summary>
    ''' Both UPDATEs run in one batch, separated by semicolons. Each copies Recapitulatie.Denumire
    ''' into DenumireRecapitulatie. The first updates Deviz. The second updates the Structura row
    ''' the deviz points to through codStructura. Rows without a matching Recapitulatie are left
    ''' unchanged by the inner joins.
    ''' </summary>
    Private Sub sesiunea_254_0000____254_0001_Melrerix_CorectareDenumiriRecapitulatii()
        Dim strSQL As String = _
            "UPDATE    Deviz" & vbCrLf & _
            "SET              DenumireRecapitulatie = Recapitulatie.Denumire" & vbCrLf & _
            "FROM         Deviz INNER JOIN" & vbCrLf & _
            "                      Recapitulatie ON Deviz.codDeviz = Recapitulatie.codDeviz;" & vbCrLf & _
            vbCrLf & _
            "UPDATE    Structura" & vbCrLf & _
            "SET              DenumireRecapitulatie = Recapitulatie.Denumire" & vbCrLf & _
            "FROM         Deviz INNER JOIN" & vbCrLf & _
            "                      Recapitulatie ON Deviz.codDeviz = Recapitulatie.codDeviz INNER JOIN" & vbCrLf & _
            "                      Structura ON Deviz.codStructura = Structura.codStructura;"
        executeNonQuery(strSQL)
    End Sub
    ''' <summary>
    ''' Pass-through session: "255" becomes "256" with no database change.
    ''' </summary>
    Private Function sesiunea_255____256(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "255" : versiuneVeche = "256"
            Case "256" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_255____256(versiuneVeche)
    End Function
    ''' <summary>
    ''' Pass-through session: "256" becomes "257" with no database change.
    ''' </summary>
    Private Function sesiunea_256____257(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "256" : versiuneVeche = "257"
            Case "257" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_256____257(versiuneVeche)
    End Function
    ''' <summary>
    ''' Pass-through session: "257" becomes "258" with no database change.
    ''' </summary>
    Private Function sesiunea_257____258(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "257" : versiuneVeche = "258"
            Case "258" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_257____258(versiuneVeche)
    End Function
    ''' <summary>
    ''' Pass-through session: "258" becomes "259" with no database change.
    ''' </summary>
    Private Function sesiunea_258____259(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "258" : versiuneVeche = "259"
            Case "259" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_258____259(versiuneVeche)
    End Function
    ''' <summary>
    ''' "259" itself does no work and moves to "259.0001". Ten steps then run in order from
    ''' "259.0001" to "259.0011", and "259.0011" yields "260". Resuming from any sub-version
    ''' restarts at the first step not yet recorded.
    ''' </summary>
    Private Function sesiunea_259____260(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "259" : versiuneVeche = "259.0001"
            Case "259.0001" : sesiunea_259_0001____259_0002_Dalrovio_RedenumescSubFoldereDecont() : versiuneVeche = "259.0002"
            Case "259.0002" : sesiunea_259_0002____259_0003_Garvaza_ModificMaterialTehnologic_AddMaterialeVagonabile() : versiuneVeche = "259.0003"
            Case "259.0003" : sesiunea_259_0003____259_0004_Garvaza_ModificStructura_AddConfP91() : versiuneVeche = "259.0004"
            Case "259.0004" : sesiunea_259_0004____259_0005_Garvaza_AdaugColoaneStructura() : versiuneVeche = "259.0005"
            Case "259.0005" : sesiunea_259_0005____259_0006_Garvaza_AdaugSetCoeficienti() : versiuneVeche = "259.0006"
            Case "259.0006" : sesiunea_259_0006____259_0007_Garvaza_ModificareProceduriStocateAddMaterialTehnologic() : versiuneVeche = "259.0007"
            Case "259.0007" : sesiunea_259_0007____259_0008_Garvaza_ModificStructura_AddConfP91() : versiuneVeche = "259.0008"
            Case "259.0008" : sesiunea_259_0008____259_0009_Garvaza_ModificSetCoeficienti() : versiuneVeche = "259.0009"
            Case "259.0009" : sesiunea_259_0009____259_0010_Dalrovio_ModificStructura_AddColoaneParteneri() : versiuneVeche = "259.0010"
            Case "259.0010" : sesiunea_259_0010____259_0011_Dalrovio_ModificStructura_AddColoaneCalculateDecont() : versiuneVeche = "259.0011"
            Case "259.0011" : versiuneVeche = "260"
            Case "260" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_259____260(versiuneVeche)
    End Function
    ''' <summary>
    ''' The value returned by ResetareDenumiriSubFoldereDecont is kept in _NrLiniiAfectate.
    ''' </summary>
    Private Sub sesiunea_259_0001____259_0002_Dalrovio_RedenumescSubFoldereDecont()
        _NrLiniiAfectate = ResetareDenumiriSubFoldereDecont()
    End Sub
    ''' <summary>
    ''' The column is added and filled in two separate batches. SQL Server compiles a batch before
    ''' the ALTER runs, so an UPDATE of Vagonabil in the same batch would not see the new column.
    ''' </summary>
    Private Sub sesiunea_259_0002____259_0003_Garvaza_ModificMaterialTehnologic_AddMaterialeVagonabile()
        Dim strSQL As String

        strSQL = "ALTER TABLE MaterialTehnologic ADD Vagonabil BIT;"
        executeNonQuery(strSQL)

        ' With no WHERE clause, every existing material becomes vagonabil. Rows inserted later
        ' stay NULL unless the inserting code sets the column, because the column has no default.
        strSQL = "UPDATE MaterialTehnologic SET Vagonabil=1 "
        executeNonQuery(strSQL)
    End Sub
    ''' <summary>
    ''' Adds a nullable P91 flag to both Structura and Deviz. Existing rows hold NULL, not 0.
    ''' </summary>
    Private Sub sesiunea_259_0003____259_0004_Garvaza_ModificStructura_AddConfP91()
        Dim strSQL As String

        strSQL = "ALTER TABLE Structura ADD P91 BIT;"
        executeNonQuery(strSQL)

        strSQL = "ALTER TABLE Deviz ADD P91 BIT;"
        executeNonQuery(strSQL)
    End Sub
    ''' <summary>
    ''' Adds the same three columns, in one ALTER per table, to Structura, Deviz and
    ''' Link_Decont_Deviz, in that order. If one table fails, the tables before it keep their new
    ''' columns while the version stays at "259.0004".
    ''' </summary>
    Private Sub sesiunea_259_0004____259_0005_Garvaza_AdaugColoaneStructura()
        Dim strSQL As String

        strSQL = _
            vbTab & "ALTER TABLE Structura" & vbCrLf & _
            vbTab & "ADD   PretUnitarTransportSantierInitial FLOAT NULL" & vbCrLf & _
            vbTab & "    , DenumireSetCoeficienti            VARCHAR(MAX) " & vbCrLf & _
            "       , Finalizat                         BIT"
        ' _NrLiniiAfectate is overwritten by each of the three calls, so only the last result
        ' remains.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        strSQL = _
            vbTab & "ALTER TABLE Deviz" & vbCrLf & _
            vbTab & "ADD   PretUnitarTransportSantierInitial FLOAT NULL" & vbCrLf & _
            vbTab & "    , DenumireSetCoeficienti            VARCHAR(MAX)" & vbCrLf & _
            "       , Finalizat                         BIT"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        strSQL = _
            vbTab & "ALTER TABLE Link_Decont_Deviz" & vbCrLf & _
            vbTab & "ADD   PretUnitarTransportSantierInitial FLOAT NULL" & vbCrLf & _
            vbTab & "    , DenumireSetCoeficienti            VARCHAR(MAX)" & vbCrLf & _
            "       , Finalizat                         BIT"
        _NrLiniiAfectate = executeNonQuery(strSQL)

    End Sub
    ''' <summary>
    ''' codSetCoeficienti is a plain BIGINT key, not an identity column, so every insert must supply
    ''' a unique value. All six Spor coefficients are nullable.
    ''' </summary>
    Private Sub sesiunea_259_0005____259_0006_Garvaza_AdaugSetCoeficienti()
        Dim strSQL As String = _
            vbTab & "CREATE TABLE SetCoeficienti" & vbCrLf & _
            vbTab & "(" & vbCrLf & _
            vbTab & vbTab & "codSetCoeficienti BIGINT NOT NULL," & vbCrLf & _
            vbTab & vbTab & "Denumire          VARCHAR(MAX)," & vbCrLf & _
            vbTab & vbTab & "SporMaterial      FLOAT NULL," & vbCrLf & _
            vbTab & vbTab & "SporManopera      FLOAT NULL," & vbCrLf & _
            vbTab & vbTab & "SporUtilaj        FLOAT NULL," & vbCrLf & _
            vbTab & vbTab & "SporTRA           FLOAT NULL," & vbCrLf & _
            vbTab & vbTab & "SporFraht         FLOAT NULL," & vbCrLf & _
            vbTab & vbTab & "SporSantier       FLOAT NULL," & vbCrLf & _
            vbTab & vbTab & "CONSTRAINT PK_SetCoeficienti PRIMARY KEY CLUSTERED " & vbCrLf & _
            vbTab & vbTab & "(" & vbCrLf & _
            vbTab & vbTab & vbTab & "codSetCoeficienti ASC" & vbCrLf & _
            vbTab & vbTab & ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
            vbTab & ") ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub


End Class
