Option Compare Text
Imports System.Data.SqlClient

Partial Public Class updateDBClient

#Region "Pt sesiunea a 407-a --> sesiunea a 408-a"

    ''' <summary>
    ''' Adds the same five nullable actual-price columns to each of the four resource tables. ALTER
    ''' TABLE ADD fails on an existing column, so these columns must be absent.
    ''' </summary>
    Private Sub sesiunea_407_0001____407_0002_Garvaza_Adaugare_PretActual()
        '19.05.2010
        Dim cmd = "ALTER TABLE MaterialTehnologic ADD PretActual FLOAT NULL;" & _
                  "ALTER TABLE MaterialTehnologic ADD MonedaPretActual VARCHAR(255) NULL;" & _
                  "ALTER TABLE MaterialTehnologic ADD TipPretActual VARCHAR(MAX) NULL;" & _
                  "ALTER TABLE MaterialTehnologic ADD DataPretActual DateTime NULL;" & _
                  "ALTER TABLE MaterialTehnologic ADD FurnizorPretActual VARCHAR(MAX) NULL;"
        _NrLiniiAfectate = Me.executeNonQuery(cmd)

        cmd = "ALTER TABLE Manopera ADD PretActual FLOAT NULL;" & _
                  "ALTER TABLE Manopera ADD MonedaPretActual VARCHAR(255) NULL;" & _
                  "ALTER TABLE Manopera ADD TipPretActual VARCHAR(MAX) NULL;" & _
                  "ALTER TABLE Manopera ADD DataPretActual DateTime NULL;" & _
                  "ALTER TABLE Manopera ADD FurnizorPretActual VARCHAR(MAX) NULL;"
        _NrLiniiAfectate = Me.executeNonQuery(cmd)

        cmd = "ALTER TABLE Utilaj ADD PretActual FLOAT NULL;" & _
                  "ALTER TABLE Utilaj ADD MonedaPretActual VARCHAR(255) NULL;" & _
                  "ALTER TABLE Utilaj ADD TipPretActual VARCHAR(MAX) NULL;" & _
                  "ALTER TABLE Utilaj ADD DataPretActual DateTime NULL;" & _
                  "ALTER TABLE Utilaj ADD FurnizorPretActual VARCHAR(MAX) NULL;"
        _NrLiniiAfectate = Me.executeNonQuery(cmd)

        cmd = "ALTER TABLE Transport ADD PretActual FLOAT NULL;" & _
                  "ALTER TABLE Transport ADD MonedaPretActual VARCHAR(255) NULL;" & _
                  "ALTER TABLE Transport ADD TipPretActual VARCHAR(MAX) NULL;" & _
                  "ALTER TABLE Transport ADD DataPretActual DateTime NULL;" & _
                  "ALTER TABLE Transport ADD FurnizorPretActual VARCHAR(MAX) NULL;"
        _NrLiniiAfectate = Me.executeNonQuery(cmd)

    End Sub


    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 408-a in versiunea a 409-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_408____409(ByVal versiuneVeche As String) As String

        ' Each call handles one version string. A known intermediate version runs its step and
        ' recurses with the next one, and the target version is returned unchanged.
        Select Case versiuneVeche
            Case "408"
                'Declaratii
                Dim versiuneNoua As String = "409"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_408____409(versiuneNoua)
            Case "409"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                ' Any other version, including one below this step's start, throws, so the caller
                ' must pass only versions in this step's range.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 409-a in versiunea a 410-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_409____410(ByVal versiuneVeche As String) As String

        ' No schema change is made between these versions; the case only returns the next version.
        Select Case versiuneVeche
            Case "409"
                'Declaratii
                Dim versiuneNoua As String = "410"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_409____410(versiuneNoua)
            Case "410"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 410-a in versiunea a 411-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_410____411(ByVal versiuneVeche As String) As String

        ' Versions match as exact text, so "410.0001" is required and "410.1" falls to Case Else.
        Select Case versiuneVeche
            Case "410"
                'Declaratii
                Dim versiuneNoua As String = "410.0001"

                'Pas 1: Adaugare coloana PretActualFix
                sesiunea_410_0000____410_0001_Garvaza_Completare_PretActual()

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_410____411(versiuneNoua)
            ' No schema change is made here; this case only moves from the intermediate version to
            ' 411.
            Case "410.0001"
                'Declaratii
                Dim versiuneNoua As String = "411"

                Return sesiunea_410____411(versiuneNoua)


            Case "411"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Adds a nullable PretActualFix flag to the same four tables, one statement per call.
    ''' </summary>
    Private Sub sesiunea_410_0000____410_0001_Garvaza_Completare_PretActual()
        Dim cmd As String

        cmd = "ALTER TABLE MaterialTehnologic ADD PretActualFix BIT NULL"
        _NrLiniiAfectate = Me.executeNonQuery(cmd)

        cmd = "ALTER TABLE Manopera ADD PretActualFix BIT NULL"
        _NrLiniiAfectate = Me.executeNonQuery(cmd)

        cmd = "ALTER TABLE Utilaj ADD PretActualFix BIT NULL"
        _NrLiniiAfectate = Me.executeNonQuery(cmd)

        cmd = "ALTER TABLE Transport ADD PretActualFix BIT NULL"
        _NrLiniiAfectate = Me.executeNonQuery(cmd)

    End Sub

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 411-a in versiunea a 412-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_411____412(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "411"
                'Declaratii
                Dim versiuneNoua As String = "412"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_411____412(versiuneNoua)
            Case "412"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 412-a in versiunea a 413-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_412____413(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "412"
                'Declaratii
                Dim versiuneNoua As String = "413"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_412____413(versiuneNoua)
            Case "413"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 413-a in versiunea a 414-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_413____414(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "413"
                'Declaratii
                Dim versiuneNoua As String = "414"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_413____414(versiuneNoua)

            Case "414"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 414-a in versiunea a 415-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_414____415(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            ' The Alocare table must not exist yet, since CREATE TABLE fails on an existing one.
            Case "414"
                'Declaratii
                Dim versiuneNoua As String = "414.0001"

                'Pas 1: Creare tabel Alocare
                sesiunea_414_0000____414_0001_Melrerix_AdaugareTabelAlocare()

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_414____415(versiuneNoua)
            Case "414.0001"
                'Declaratii
                Dim versiuneNoua As String = "415"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_414____415(versiuneNoua)


            Case "415"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Creeaza tabela Alocare.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sesiunea_414_0000____414_0001_Melrerix_AdaugareTabelAlocare()
        Dim cmd As String

        ' Alocare rows follow their ProprietatiInvestitiePM parent: deleting the parent deletes
        ' them, and a change to its codStructura is cascaded. codStructura is nullable, and a NULL
        ' value is not checked against the parent.
        cmd = "CREATE TABLE [dbo].[Alocare](" & vbNewLine & _
            "	[codStructura] [bigint] NULL," & vbNewLine & _
            "	[ziua] [int] NULL," & vbNewLine & _
            "	[muncitori] [float] NULL" & vbNewLine & _
            ") ON [PRIMARY]" & vbNewLine & _
            "" & vbNewLine & _
            "ALTER TABLE [dbo].[Alocare]  WITH CHECK ADD  CONSTRAINT [FK_Alocare_ProprietatiInvestitiePM] FOREIGN KEY([codStructura])" & vbNewLine & _
            "REFERENCES [dbo].[ProprietatiInvestitiePM] ([codStructura])" & vbNewLine & _
            "ON UPDATE CASCADE" & vbNewLine & _
            "ON DELETE CASCADE" & vbNewLine & _
            "" & vbNewLine & _
            "ALTER TABLE [dbo].[Alocare] CHECK CONSTRAINT [FK_Alocare_ProprietatiInvestitiePM]"
        _NrLiniiAfectate = Me.executeNonQuery(cmd)

    End Sub

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 415-a in versiunea a 416-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_415____416(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "415"
                'Declaratii
                Dim versiuneNoua As String = "416"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_415____416(versiuneNoua)
            Case "416"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 416-a in versiunea a 417-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_416____417(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "416"
                'Declaratii
                Dim versiuneNoua As String = "417"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_416____417(versiuneNoua)
            Case "417"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 417-a in versiunea a 418-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_417____418(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "417"
                'Declaratii
                Dim versiuneNoua As String = "418"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_417____418(versiuneNoua)
            Case "418"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 418-a in versiunea a 419-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_418____419(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "418"
                'Declaratii
                Dim versiuneNoua As String = "419"

                'Pas Final: Returneaza versiunea "noua" a bazei de date. 
                Return sesiunea_418____419(versiuneNoua)
            Case "419"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    ''' <summary>
    ''' Actualizeaza baza de date din versiunea a 419-a in versiunea a 420-a.
    ''' </summary>
    ''' <param name="versiuneVeche">Reprezinta un string ce semnifica versiunea actuala a bazei de date "Deviz".</param>
    ''' <returns>Returneaza un string reprezentand versiunea bazei de date dupa actualizare.</returns>
    ''' <remarks></remarks>
    Private Function sesiunea_419____420(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            ' The CAEN refresh runs before the procedures are replaced, because the new procedures
            ' read the [05-10] column that the refresh adds.
            Case "419"
                'Declaratii
                Dim versiuneNoua As String = "419.0001"
                sesiunea_419_0000____419_0001_Garvaza_ModificCAEN()
                Return sesiunea_419____420(versiuneNoua)

            Case "419.0001"
                'Declaratii
                Dim versiuneNoua As String = "419.0002"
                sesiunea_419_0001____419_0002_Garvaza_ModificareProceduriStocateAddMaterialTehnologic()
                Return sesiunea_419____420(versiuneNoua)

            Case "419.0002"
                'Declaratii
                Dim versiuneNoua As String = "420"

                Return sesiunea_419____420(versiuneNoua)

            Case "420"
                'Actualizarea la versiunea actuala
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

#Region "ModificCAEN"

    ''' <summary>
    ''' Actualizeaza tabela CAEN, adaugand coloanele noi cu indici calculati.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sesiunea_419_0000____419_0001_Garvaza_ModificCAEN()

        Dim daCAEN As Data.SqlClient.SqlDataAdapter = New Data.SqlClient.SqlDataAdapter
        Dim dtCAENDisc As dsUpdate.CAENDataTable
        Dim dtCAENNou As dsUpdate.CAENDataTable

        Dim strQuery As String = ""


        ' The XML file beside the executable is required. Without it, the user is warned and the
        ' exception stops the upgrade before any CAEN row is touched.
        If Not IO.File.Exists(Application.StartupPath & "\" & "CAEN2013.xml") Then
            MessageBox.Show("Lipseste fisierul " & Application.StartupPath & "\" & "CAEN2013.xml" & vbNewLine & _
                            "Updatul bazei de date nu poate continua fara acest fisier", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Throw New Exception("Lipseste " & Application.StartupPath & "\" & "CAEN2013.xml")
        End If


        dtCAENNou = New dsUpdate.CAENDataTable
        dtCAENNou.ReadXml(Application.StartupPath & "\" & "CAEN2013.xml")
        dtCAENDisc = New dsUpdate.CAENDataTable

        ' Reuses the shared command. Its CommandText is replaced here and again for the update and
        ' the insert.
        daCAEN.SelectCommand = _cmm
        daCAEN.SelectCommand.CommandText = "SELECT * FROM CAEN"

        ' This is a snapshot of CAEN taken before any change. The delete, update and insert passes
        ' all compare against it, not against the live table.
        daCAEN.Fill(dtCAENDisc)

        ' Rows read from XML start as Added. Marking them all Unchanged lets only the rows flagged
        ' below with SetModified or SetAdded be sent by Update, and SetModified and SetAdded work
        ' only on Unchanged rows.
        dtCAENNou.AcceptChanges()

        Dim rDelete As DataRow
        For Each rDelete In dtCAENDisc.Rows
            ' The filter compares codCAEN as a number, so every codCAEN must be numeric. A code on
            ' disk that is missing from the XML is deleted.
            If dtCAENNou.Select("codCAEN=" & CStr(rDelete("codCAEN"))).Length = 0 Then
                strQuery = "DELETE FROM CAEN WHERE codCAEN=" & CStr(rDelete("codCAEN"))
                Me.executeNonQuery(strQuery)
            End If

        Next
        dtCAENNou.AcceptChanges()
        Dim rModify As DataRow
        For Each rModify In dtCAENNou.Rows
            ' Codes present in both tables are updated in place rather than inserted.
            If dtCAENDisc.Select("codCAEN=" & CStr(rModify("codCAEN"))).Length > 0 Then
                rModify.SetModified()
            End If
        Next

        ' The column must exist before the UPDATE below writes [05-10].
        strQuery = "ALTER TABLE [dbo].[CAEN] ADD [05-10] float NULL"
        Me.executeNonQuery(strQuery)

        daCAEN = New Data.SqlClient.SqlDataAdapter

        ' Parameters left from earlier uses of the shared command would otherwise clash with the
        ' names added below.
        _cmm.Parameters.Clear()

        daCAEN.UpdateCommand = _cmm
        daCAEN.UpdateCommand.CommandText = " UPDATE CAEN " & _
                                        " SET      [90-92]=@9092, " & _
                                        "    [92-97]=@9297, " & _
                                        "    [97-2000]=@972000, " & _
                                        "    [00-05]=@0005, " & _
                                        "    [05-10]=@0510, " & _
                                        "    Denumire=@Denumire, " & _
                                        "    CuvantCheie=@CuvantCheie " & _
                                        " WHERE codCAEN=@codCAEN"
        ' Each source column name maps a parameter to the XML column of the same name, such as
        ' "90-92".
        daCAEN.UpdateCommand.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
        daCAEN.UpdateCommand.Parameters.Add("@9092", SqlDbType.Float, 0, "90-92")
        daCAEN.UpdateCommand.Parameters.Add("@9297", SqlDbType.Float, 0, "92-97")
        daCAEN.UpdateCommand.Parameters.Add("@972000", SqlDbType.Float, 0, "97-2000")
        daCAEN.UpdateCommand.Parameters.Add("@0005", SqlDbType.Float, 0, "00-05")
        daCAEN.UpdateCommand.Parameters.Add("@0510", SqlDbType.Float, 0, "05-10")
        daCAEN.UpdateCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
        daCAEN.UpdateCommand.Parameters.Add("@CuvantCheie", SqlDbType.VarChar, 255, "CuvantCheie")
        ' Only Modified rows are sent. No row is Added at this point, so the adapter needs no
        ' InsertCommand.
        daCAEN.Update(dtCAENNou)
        ' Clears the update parameters so the same command can take the insert parameters.
        _cmm.Parameters.Clear()

        ' Returns the updated rows to Unchanged so the insert pass does not send them again.
        dtCAENNou.AcceptChanges()
        Dim rInsert As DataRow
        For Each rInsert In dtCAENNou.Rows
            ' Codes missing from the snapshot are new and get inserted.
            If dtCAENDisc.Select("codCAEN=" & CStr(rInsert("codCAEN"))).Length = 0 Then
                rInsert.SetAdded()
            End If
        Next

        daCAEN = New Data.SqlClient.SqlDataAdapter
        daCAEN.InsertCommand = _cmm
        daCAEN.InsertCommand.CommandText = " INSERT INTO CAEN (codCAEN,[90-92],[92-97],[97-2000],[00-05],[05-10], Denumire, CuvantCheie) " & _
                                        " VALUES (@codCAEN, @9092, @9297, @972000, @0005, @0510, @Denumire, @CuvantCheie) "

        daCAEN.InsertCommand.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
        daCAEN.InsertCommand.Parameters.Add("@9092", SqlDbType.Float, 0, "90-92")
        daCAEN.InsertCommand.Parameters.Add("@9297", SqlDbType.Float, 0, "92-97")
        daCAEN.InsertCommand.Parameters.Add("@972000", SqlDbType.Float, 0, "97-2000")
        daCAEN.InsertCommand.Parameters.Add("@0005", SqlDbType.Float, 0, "00-05")
        daCAEN.InsertCommand.Parameters.Add("@0510", SqlDbType.Float, 0, "05-10")
        daCAEN.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
        daCAEN.InsertCommand.Parameters.Add("@CuvantCheie", SqlDbType.VarChar, 255, "CuvantCheie")
        ' Only the rows marked Added above are sent.
        daCAEN.Update(dtCAENNou)
        _cmm.Parameters.Clear()

    End Sub

#End Region

#Region "Proceduri Stocate"

    ''' <summary>
    ''' Modifica procedurile stocate de adaugare a materialelor si a preturilor de referinta.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sesiunea_419_0001____419_0002_Garvaza_ModificareProceduriStocateAddMaterialTehnologic()

        ' Each procedure is sent as its own batch because ALTER PROCEDURE must be the first
        ' statement of a batch.
        Dim cmd = getAddMaterialTehnologicNou()

        Me.executeNonQuery(cmd)

        cmd = getAddMaterialTehnologicNouLista()
        Me.executeNonQuery(cmd)


        cmd = getAddPreturiReferintaMateriale()
        Me.executeNonQuery(cmd)

        cmd = getAddPreturiReferintaManopera()
        Me.executeNonQuery(cmd)

        cmd = getAddPreturiReferintaUtilaj()
        Me.executeNonQuery(cmd)

        cmd = getAddPreturiReferintaTransport()
        Me.executeNonQuery(cmd)

    End Sub

    ''' <summary>
    ''' Returneaza comanda SQL pentru procedura stocata "addMaterialTehnologicNou"
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getAddMaterialTehnologicNou() As String

        ' The reference price is Pret449 times a chain of CAEN period indices given as
        ' percentages. Four of them (90-92, 92-97, 97-2000 and the IndiceCAEN value for the
        ' current reference prefix) are multiplied whole and divided together by 100^4 =
        ' 100000000. The 00-05 and 05-10 indices are divided by 100 each.
        Dim s = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNou]    " & vbNewLine & _
                "	@codMaterial bigint,    " & vbNewLine & _
                "	@Denumire varchar(255),    " & vbNewLine & _
                "	@Pret449 FLOAT,    " & vbNewLine & _
                "	@Moneda varchar(255),    " & vbNewLine & _
                "	@Greutate FLOAT,    " & vbNewLine & _
                "	@Fraht FLOAT,    " & vbNewLine & _
                "	@MonedaFraht varchar(255),    " & vbNewLine & _
                "	@codCAEN bigint,    " & vbNewLine & _
                "	@codCPSA bigint,    	" & vbNewLine & _
                "	@codEx varchar(255),    " & vbNewLine & _
                "	@UM varchar(255),    " & vbNewLine & _
                "	@Vagonabil BIT " & vbNewLine & _
                "AS    " & vbNewLine & _
                "BEGIN    " & vbNewLine & _
                "	    " & vbNewLine & _
                "	SET NOCOUNT ON;    " & vbNewLine & _
                "    " & vbNewLine & _
                "	DECLARE @Pozitie bigint    " & vbNewLine & _
                "	DECLARE @indice90_92 FLOAT   " & vbNewLine & _
                "	DECLARE @indice92_97 FLOAT   " & vbNewLine & _
                "	DECLARE @indice97_2000 FLOAT   " & vbNewLine & _
                "	DECLARE @indice00_05 FLOAT   " & vbNewLine & _
                "	DECLARE @indice05_10 FLOAT   " & vbNewLine & _
                "	DECLARE @indice2000_now FLOAT   " & vbNewLine & _
                "	DECLARE @pret FLOAT   " & vbNewLine & _
                "   DECLARE @DataPretRef datetime   " & vbNewLine & _
                "	DECLARE @PretLei FLOAT " & vbNewLine & _
                "	DECLARE @cursEuro FLOAT " & vbNewLine & _
                "   DECLARE @prefixPretRef bigint " & vbNewLine & _
                "" & vbNewLine & _
                "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05], @indice05_10=[05-10]    " & vbNewLine & _
                "	FROM CAEN WHERE codCAEN = @codCAEN   " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbNewLine & _
                " " & vbNewLine & _
                "	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbNewLine & _
                "	WHERE codCAEN = @codCAEN AND PrefixData=@prefixPretRef   " & vbNewLine & _
                "	" & vbNewLine & _
                "	SET @pret = @Pret449 * ( " & vbNewLine & _
                "                            ( @indice90_92*@indice92_97*@indice97_2000* " & vbNewLine & _
                "                              (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) * " & vbNewLine & _
                "                              (CASE WHEN @prefixPretRef<70 THEN 1 ELSE (@indice05_10/100)  END) * " & vbNewLine & _
                "                              @indice2000_now" & vbNewLine & _
                "                            )/100000000" & vbNewLine & _
                "                          )    " & vbNewLine & _
                "" & vbNewLine & _
                "	SET @PretLei = @Pret " & vbNewLine & _
                "	IF LOWER(@Moneda) = 'euro' " & vbNewLine & _
                "	BEGIN " & vbNewLine & _
                "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbNewLine & _
                "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbNewLine & _
                "				ON CursEuro.Data = CursRecent.Data " & vbNewLine & _
                " " & vbNewLine & _
                "		SET @PretLei = @PretLei * @cursEuro " & vbNewLine & _
                "	END " & vbNewLine & _
                "	" & vbNewLine & _
                "   " & vbNewLine & _
                "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449, Vagonabil)    " & vbNewLine & _
                "	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449, @Vagonabil)    " & vbNewLine & _
                "    " & vbNewLine & _
                "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbNewLine & _
                "	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbNewLine & _
                "" & vbNewLine & _
                "	INSERT INTO PretMaterialTehnologic" & vbNewLine & _
                "						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbNewLine & _
                "	SELECT     MaterialTehnologic.codMaterial, " & vbNewLine & _
                "				IndiceCAEN.PrefixData, " & vbNewLine & _
                "				'lei' AS Moneda, " & vbNewLine & _
                "              (CASE WHEN @prefixPretRef<70 " & vbNewLine & _
                "                    THEN MaterialTehnologic.Pret449 * (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & vbNewLine & _
                "				 	                                   (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * " & vbNewLine & _
                "					                                   (IndiceCAEN.Valoare / 100) " & _
                "                    ELSE ROUND(MaterialTehnologic.Pret449 * (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & vbNewLine & _
                "					                                         (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * " & vbNewLine & _
                "					                                         (CASE WHEN @prefixPretRef<70 THEN 1 ELSE (CAEN.[05-10]/100) END) * " & vbNewLine & _
                "                                                            (IndiceCAEN.Valoare / 100) , 2) " & vbNewLine & _
                "                END) AS Pret" & vbNewLine & _
                "	FROM         MaterialTehnologic INNER JOIN" & vbNewLine & _
                "						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbNewLine & _
                "						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbNewLine & _
                "						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbNewLine & _
                "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbNewLine & _
                "	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbNewLine & _
                "   " & vbNewLine & _
                "" & vbNewLine & _
                "	SELECT @codMaterial" & vbNewLine & _
                "    " & vbNewLine & _
                "END" & vbNewLine

        Return s
    End Function

    ''' <summary>
    ''' Returneaza comanda SQL pentru procedura stocata "addMaterialTehnologicNouLista"
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getAddMaterialTehnologicNouLista() As String

        ' This works the other way from addMaterialTehnologicNou: the given price, converted to
        ' lei, is divided by the same index chain to obtain Pret449.
        Dim s = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbNewLine & _
                "   @codMaterial bigint,    " & vbNewLine & _
                "	@Denumire varchar(255),    " & vbNewLine & _
                "	@Pret FLOAT,    " & vbNewLine & _
                "	@Moneda varchar(255),    " & vbNewLine & _
                "	@Greutate FLOAT,    " & vbNewLine & _
                "	@Fraht FLOAT,    " & vbNewLine & _
                "	@MonedaFraht varchar(255),    " & vbNewLine & _
                "	@codCAEN bigint,    " & vbNewLine & _
                "	@codCPSA bigint,    " & vbNewLine & _
                "	@codLista bigint = NULL,    " & vbNewLine & _
                "	@Raport FLOAT = NULL,    " & vbNewLine & _
                "	@codEx varchar(255),    " & vbNewLine & _
                "	@UM varchar(255), " & vbNewLine & _
                "	@Vagonabil BIT " & vbNewLine & _
                "AS    " & vbNewLine & _
                "BEGIN    " & vbNewLine & _
                "	    " & vbNewLine & _
                "	SET NOCOUNT ON;    " & vbNewLine & _
                "" & vbNewLine & _
                "	DECLARE @Pozitie bigint    " & vbNewLine & _
                "	DECLARE @indice90_92 FLOAT   " & vbNewLine & _
                "	DECLARE @indice92_97 FLOAT   " & vbNewLine & _
                "	DECLARE @indice97_2000 FLOAT   " & vbNewLine & _
                "	DECLARE @indice00_05 FLOAT   " & vbNewLine & _
                "	DECLARE @indice05_10 FLOAT   " & vbNewLine & _
                "	DECLARE @indice2000_now FLOAT   " & vbNewLine & _
                "	DECLARE @pret449 FLOAT   " & vbNewLine & _
                "DECLARE @DataPretRef datetime   " & vbNewLine & _
                "	DECLARE @PretLei FLOAT " & vbNewLine & _
                "	DECLARE @cursEuro FLOAT " & vbNewLine & _
                "	DECLARE @prefixPretRef bigint " & vbNewLine & _
                "" & vbNewLine & _
                "	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000], @indice00_05=[00-05], @indice05_10=[05-10]    " & vbNewLine & _
                "	FROM CAEN WHERE codCAEN = @codCAEN   " & vbNewLine & _
                "	   " & vbNewLine & _
                "	SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune " & vbNewLine & _
                "	   " & vbNewLine & _
                "	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbNewLine & _
                "	WHERE codCAEN = @codCAEN AND PrefixData= @prefixPretRef   " & vbNewLine & _
                "	 " & vbNewLine & _
                "	SET @PretLei = @Pret " & vbNewLine & _
                "	IF LOWER(@Moneda) = 'euro' " & vbNewLine & _
                "	BEGIN " & vbNewLine & _
                "		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbNewLine & _
                "				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbNewLine & _
                "				ON CursEuro.Data = CursRecent.Data " & vbNewLine & _
                " " & vbNewLine & _
                "		SET @PretLei = @PretLei * @cursEuro " & vbNewLine & _
                "	END " & vbNewLine & _
                "   " & vbNewLine & _
                "	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000 *" & _
                                                "                               (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (@indice00_05/100)  END) * " & _
                                                "                               (CASE WHEN @prefixPretRef<70 THEN 1 ELSE (@indice05_10/100)  END) * " & _
                                                "                               @indice2000_now)/100000000)   " & vbNewLine & _
                "   " & vbNewLine & _
                "	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, Fraht, MonedaFraht, UM, codEx, Pret449, Vagonabil)    " & vbNewLine & _
                "	VALUES (@codMaterial, @Denumire, @Greutate, @Fraht, @MonedaFraht, @UM, @codEx, @pret449, @Vagonabil)    " & vbNewLine & _
                "" & vbNewLine & _
                "	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbNewLine & _
                "	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbNewLine & _
                "" & vbNewLine & _
                "	INSERT INTO PretMaterialTehnologic" & vbNewLine & _
                "						  (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbNewLine & _
                "	SELECT     MaterialTehnologic.codMaterial, " & vbNewLine & _
                "			   IndiceCAEN.PrefixData, " & vbNewLine & _
                "			   'lei' AS Moneda, " & vbNewLine & _
                "              (CASE WHEN @prefixPretRef<70 " & vbNewLine & _
                "                    THEN MaterialTehnologic.Pret449 * (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & vbNewLine & _
                "				 	                                   (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * " & vbNewLine & _
                "					                                   (IndiceCAEN.Valoare / 100) " & _
                "                    ELSE ROUND(MaterialTehnologic.Pret449 * (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) * " & vbNewLine & _
                "					                                   (CASE WHEN @prefixPretRef<21 THEN 1 ELSE (CAEN.[00-05]/100) END) * " & vbNewLine & _
                "					                                   (CASE WHEN @prefixPretRef<70 THEN 1 ELSE (CAEN.[05-10]/100) END) * " & vbNewLine & _
                "                                                      (IndiceCAEN.Valoare / 100) ,2) " & vbNewLine & _
                "                    END) AS Pret" & vbNewLine & _
                "	FROM         MaterialTehnologic INNER JOIN" & vbNewLine & _
                "						  Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbNewLine & _
                "						  IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbNewLine & _
                "						  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbNewLine & _
                "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbNewLine & _
                "	WHERE     (MaterialTehnologic.codMaterial = @codMaterial)" & vbNewLine & _
                "" & vbNewLine & _
                "	IF LOWER(@Moneda) = 'euro' " & vbNewLine & _
                "	BEGIN " & vbNewLine & _
                "		UPDATE    PretMaterialTehnologic" & vbNewLine & _
                "		SET              Pret = @Pret, Moneda = 'euro'" & vbNewLine & _
                "		WHERE     (codMaterial = @codMaterial)" & vbNewLine & _
                "	END " & vbNewLine & _
                "   " & vbNewLine & _
                "	IF @codLista IS NOT NULL   " & vbNewLine & _
                "	BEGIN   " & vbNewLine & _
                "" & vbNewLine & _
                "		SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbNewLine & _
                "		WHERE codListaResurse = @codLista    " & vbNewLine & _
                "	    " & vbNewLine & _
                "		IF @Pozitie IS NULL    " & vbNewLine & _
                "			SET @Pozitie = 1    " & vbNewLine & _
                "		ELSE    " & vbNewLine & _
                "			SET @Pozitie = @Pozitie + 1    " & vbNewLine & _
                "	    " & vbNewLine & _
                "		INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbNewLine & _
                "		VALUES (@codLista, @codMaterial, @Pozitie, @Raport)    " & vbNewLine & _
                "	    " & vbNewLine & _
                "		DECLARE @tipLista bigint    " & vbNewLine & _
                "		    " & vbNewLine & _
                "		SELECT @tipLista = Tip FROM ListaResurse    " & vbNewLine & _
                "		WHERE codListaResurse = @codLista    " & vbNewLine & _
                "	    " & vbNewLine & _
                "		IF @tipLista = 0    " & vbNewLine & _
                "			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbNewLine & _
                "	END   " & vbNewLine & _
                "" & vbNewLine & _
                "	SELECT @codMaterial" & vbNewLine & _
                "" & vbNewLine & _
                "END" & vbNewLine

        Return s
    End Function

#End Region

#End Region

End Class
