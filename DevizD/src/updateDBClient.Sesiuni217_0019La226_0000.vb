' Migration steps for the client database, covering versions 217.0019 through 227, written as
' methods of the partial class updateDBClient. Each sesiunea_X____Y function takes the current
' version string, runs the step for that version, advances to the next version string and calls
' itself again. It returns once it reaches its target version and throws on any string it does not
' know. The steps share the command _cmm, with its connection and transaction, through
' executeNonQuery, SqlDataAdapter and the helper calls, and most of them store the executeNonQuery
' result in _NrLiniiAfectate. Order matters because later steps depend on earlier ones: the
' DescriereAlternativa column must exist before files 53 and 54 receive text, and GrupeMateriale
' must exist before the link table's foreign keys and the seed rows.
Option Compare Text

Imports System.Data.SqlClient
Imports System.IO
Imports DevizD.utileAplicatie
Imports System.Linq
Imports DevizD.constante
Imports GarneTo.Utilitare
Imports System.Math
Imports DevizD.utileAplicatie._Tables
Imports DevizD.utileAplicatie._Tables.StructuraDataTable
Imports DevizD.FormatareControale

Partial Public Class updateDBClient

#Region " sesiunea 217 "

    ''' <summary>
    ''' Adds the nullable DescriereAlternativa column to Fisier and fills it for a fixed set of file
    ''' codes. Codes missing from the list, such as 14, 18 to 24, 30 and 37 to 43, keep NULL. A
    ''' listed code with no Fisier row simply updates nothing.
    ''' </summary>
    Private Sub sesiunea_217_0019____217_0020_Garvaza_RedenumescFisiere()
        Dim sql As String

        'se adauga coloana DescriereAlternativa
        sql = "ALTER TABLE Fisier ADD DescriereAlternativa VARCHAR(MAX) NULL"
        ' The ALTER runs as its own batch before the UPDATEs. SQL Server compiles a whole batch
        ' before running it, so an UPDATE that names a column added in the same batch would fail
        ' to compile.
        _NrLiniiAfectate = executeNonQuery(sql)

        'se completeaza descrierile alternative
        sql = "UPDATE Fisier SET DescriereAlternativa='Grafic fizic si valoric de executie a lucrarii'                                 WHERE codFisier=1;
UPDATE Fisier SET DescriereAlternativa='Centralizatorul financiar al obiectelor'                                        WHERE codFisier=2;
UPDATE Fisier SET DescriereAlternativa='Centralizatorul financiar al categoriilor de lucrari'                           WHERE codFisier=3;
UPDATE Fisier SET DescriereAlternativa='LISTA cuprinzand cantitatile de lucrari'                                        WHERE codFisier=4;
UPDATE Fisier SET DescriereAlternativa='LISTA cuprinzand cantitatile de lucrari'                                        WHERE codFisier=5;
UPDATE Fisier SET DescriereAlternativa='LISTA cuprinzand consumurile de resurse materiale'                              WHERE codFisier=6;
UPDATE Fisier SET DescriereAlternativa='LISTA cuprinzand consumurile cu mana de lucru'                                  WHERE codFisier=7;
UPDATE Fisier SET DescriereAlternativa='LISTA cuprinzand consumurile de ore de functionare a utilajelor de constructii' WHERE codFisier=8;
UPDATE Fisier SET DescriereAlternativa='LISTA cuprinzand consumurile privind transporturile'                            WHERE codFisier=9;
UPDATE Fisier SET DescriereAlternativa='Fisa Tehnica'                                                                   WHERE codFisier=10;
UPDATE Fisier SET DescriereAlternativa='LISTA cuprinzand cantitatile de utilaje si echipamente tehnologice, inclusiv dotarile' WHERE codFisier=11;
UPDATE Fisier SET DescriereAlternativa='Devizul Obiectului'                                                             WHERE codFisier=12;
UPDATE Fisier SET DescriereAlternativa='Devizul General'                                                                WHERE codFisier=13;
UPDATE Fisier SET DescriereAlternativa='Centralizator Situatii Plata'                                                   WHERE codFisier=15;
UPDATE Fisier SET DescriereAlternativa='Raport comparativ de materiale ofertate, decontate si date in consum'           WHERE codFisier=16;
UPDATE Fisier SET DescriereAlternativa='Raport Cumulativ Situatii Plata'                                                WHERE codFisier=17;
UPDATE Fisier SET DescriereAlternativa='Antemasuratoare'                                                                WHERE codFisier=25;
UPDATE Fisier SET DescriereAlternativa='Lista de materiale'                                                             WHERE codFisier=26;
UPDATE Fisier SET DescriereAlternativa='Lista de manopera'                                                              WHERE codFisier=27;
UPDATE Fisier SET DescriereAlternativa='Lista de utilaje'                                                               WHERE codFisier=28;
UPDATE Fisier SET DescriereAlternativa='Lista de transport'                                                             WHERE codFisier=29;
UPDATE Fisier SET DescriereAlternativa='Centralizatorul cheltuielilor pe obiectiv'                                      WHERE codFisier=31;
UPDATE Fisier SET DescriereAlternativa='Centralizatorul cheltuielilor pe categorii de lucrari, pe obiecte'              WHERE codFisier=32;
UPDATE Fisier SET DescriereAlternativa='LISTA cu cantitati de lucrari pe categorii de lucrari'                          WHERE codFisier=33;
UPDATE Fisier SET DescriereAlternativa='LISTA cu cantitatile de utilaje si echipamente tehnologice, inclusiv dotari'    WHERE codFisier=34;
UPDATE Fisier SET DescriereAlternativa='Fisa Tehnica'                                                                   WHERE codFisier=35;
UPDATE Fisier SET DescriereAlternativa='Graficul general de realizare a investitiei publice'                            WHERE codFisier=36;
UPDATE Fisier SET DescriereAlternativa='LISTA de articole cumulate'                                                     WHERE codFisier=44;
UPDATE Fisier SET DescriereAlternativa='LISTA de articole cumulate cu detalii'                                          WHERE codFisier=45;
UPDATE Fisier SET DescriereAlternativa='Borderou centralizator al productiei'                                           WHERE codFisier=46;
UPDATE Fisier SET DescriereAlternativa='Devizul detaliat pe puncte'                                                     WHERE codFisier=47;
UPDATE Fisier SET DescriereAlternativa='LISTA de materiale aprovizionate de beneficiar'                                 WHERE codFisier=48;
UPDATE Fisier SET DescriereAlternativa='Centralizatorul situatiei de plata'                                             WHERE codFisier=49;
UPDATE Fisier SET DescriereAlternativa='Cuprins'                                                                        WHERE codFisier=50;
UPDATE Fisier SET DescriereAlternativa='Pagina alba'                                                                    WHERE codFisier=51;
UPDATE Fisier SET DescriereAlternativa='Borderoul centralizator al situatiilor de plata'                                WHERE codFisier=52;"
        ' All the UPDATEs go to the server as one multi-statement batch in a single
        ' executeNonQuery call.
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Registers file 53 "DPRTP" with the older helper, which takes only one description, so
    ''' DescriereAlternativa is written afterwards with a separate UPDATE. That UPDATE depends on
    ''' the column added in step 217_0019.
    ''' </summary>
    Private Sub sesiunea_217_0020____217_0021_Dalrovio_AdaugFisier_DPRTP()
        AdaugareFisierNou_panaLa217_0019(53, "DPRTP", "Defalcatorul productiei raportata la total productie", 53)
        ' The arguments follow the order seen in step 218_0000: file code, minimum structure
        ' level, maximum structure level, collection type, visible. File 53 is therefore visible
        ' for levels 1 to 99 in the structure-variant collection.
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(53, 1, 99, enum_tipuriColectii.ColectieVarianteStructuriDeviz, True)

        Dim sql As String
        sql = "UPDATE Fisier SET DescriereAlternativa='Defalcatorul productiei raportata la total productie'                                 WHERE codFisier=53"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Creates one "Situatie de plata" structure under each investment for every distinct calendar
    ''' day on which any of its deconts has a date. Several deconts on the same day, even in
    ''' different devize, produce a single structure.
    ''' </summary>
    Private Sub sesiunea_217_0021____217_0022_Dalrovio_AdaugSituatiiPlataPeInvestitie()

        ' Walks Decont, then Deviz, then Obiect, then Investitie through codParinte. Level filters
        ' come from the enum values concatenated into the text, and the Obiect level is not
        ' filtered. The ORDER BY sorts by date only, so structures are created in date order
        ' across all investments rather than grouped by investment.
        Dim sql As String = "	SELECT Structura_Investitie.codStructura AS codInvestitie
		, YEAR(Structura_Decont.Data) AS An, MONTH(Structura_Decont.Data) AS Luna, DAY(Structura_Decont.Data) AS Zi
	FROM Structura AS Structura_Decont
		INNER JOIN Structura AS Structura_Deviz
			 ON Structura_Decont.codParinte = Structura_Deviz.codStructura
		INNER JOIN Structura AS Structura_Obiect
			 ON Structura_Deviz.codParinte  = Structura_Obiect.codStructura
		INNER JOIN Structura AS Structura_Investitie 
			 ON Structura_Obiect.codParinte = Structura_Investitie.codStructura
	WHERE    Structura_Investitie.Nivel = " & enum_NivelStructuri.Investitie & "
		AND Structura_Deviz.Nivel = " & enum_NivelStructuri.Deviz & "
		AND Structura_Decont.Nivel = " & enum_NivelStructuri.DecontDeviz & "
		AND NOT (Structura_Decont.Data IS NULL) 
	GROUP BY Structura_Investitie.codStructura, YEAR(Structura_Decont.Data), MONTH(Structura_Decont.Data), DAY(Structura_Decont.Data)
	ORDER BY An, Luna, Zi"


        ' SqlDataAdapter(SqlCommand) uses _cmm itself as its SelectCommand. Setting CommandText
        ' here therefore changes _cmm's text, and the select runs on the same connection and
        ' transaction as the inserts that follow.
        Dim adp As New SqlDataAdapter(_cmm)
        adp.SelectCommand.CommandText = sql
        Dim dt As New DataTable
        adp.Fill(dt)

        Dim dr As DataRow
        For Each dr In dt.Select
            Dim codStructuraInvestPlateAnterior As Long = Optim.getLongValue(dr("codInvestitie"))
            Dim nivelSituatiePlata As Long = 1011
            ' Day and month are padded to two digits and the year to four. For example, day 5 and
            ' month 3 become "05" and "03", giving "Situatie de plata - 05.03." followed by the
            ' year.
            Dim denObjNou As String = "Situatie de plata - " & Format(dr("Zi"), "00") & "." & Format(dr("Luna"), "00") & "." & Format(dr("An"), "0000")
            ' Creates the child structure under the investment found in the row and returns its
            ' new code. That code is then used in the UPDATE below.
            Dim _codStructuraNoua As Long = UtilInv.AddStructuraNoua(codStructuraInvestPlateAnterior, nivelSituatiePlata, denObjNou, False, _cmm.Connection, _cmm.Transaction, 4, False, Today)

            ' Sets Data on the new structure to the grouped decont day rebuilt from An, Luna and
            ' Zi. This replaces any reliance on the Today value passed to AddStructuraNoua.
            sql = "   UPDATE Structura " & vbCrLf & _
            "	SET Data=" & Optim.DataInString(New Date(dr("An"), dr("Luna"), dr("Zi"))) & vbCrLf & _
            "	WHERE codStructura=" & _codStructuraNoua
            _NrLiniiAfectate = Me.executeNonQuery(sql)

        Next
    End Sub

    ''' <summary>
    ''' Adds one reporting option to SectiuniOptiuniRaportare: section 14, group 2, position 3,
    ''' named 'Deconturi Detalii'.
    ''' </summary>
    Private Sub sesiunea_217_0022____217_0023_Garvaza_AdaugOptiuniRaportarePeCSP_BCSP()
        Dim sql As String

        sql = "INSERT INTO SectiuniOptiuniRaportare (codSectiune, codGrupa, Denumire, Pozitie) VALUES (14, 2, 'Deconturi Detalii', 3)"
        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Creates the material-group table and a link table that ties each technological material to a
    ''' group. The parent table is created first because the second foreign key references it.
    ''' </summary>
    Private Sub sesiunea_217_0023____217_0024_Garvaza_AdaugGrupeMateriale()
        Dim sql As String

        sql = "   CREATE TABLE GrupeMateriale (
   	codGrupaMateriale bigint NOT NULL,
   	codEx VARCHAR(255) NULL,
   	DenumireTransport VARCHAR(255) NULL,
   	DenumireGrupa VARCHAR(255) NULL,
   	CONSTRAINT PK_codGrupaMateriale PRIMARY KEY CLUSTERED 
   	(
   		codGrupaMateriale ASC
   	)WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]
   ) ON [PRIMARY]"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' The primary key is codMaterial alone, so a material can have at most one link row. Its
        ' codGrupaMateriale is nullable, so a material may be linked to no group at all.
        sql = "   CREATE TABLE Link_MaterialTehnologic_GrupeMateriale (
   	codMaterial bigint NOT NULL,
   	codGrupaMateriale bigint NULL,
   	CONSTRAINT PK_codMaterial PRIMARY KEY CLUSTERED 
   	(
   		codMaterial ASC
   	)WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]
   ) ON [PRIMARY]"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' With ON UPDATE and ON DELETE CASCADE, deleting a material removes its link row and
        ' changing its code carries over to the link. WITH CHECK validates existing rows when the
        ' constraint is added.
        sql = "   ALTER TABLE Link_MaterialTehnologic_GrupeMateriale  WITH CHECK ADD  CONSTRAINT FK___Link_MaterialTehnologic_GrupeMateriale___MaterialTehnologic FOREIGN KEY(codMaterial)
   REFERENCES MaterialTehnologic (codMaterial)
   ON UPDATE CASCADE
   ON DELETE CASCADE"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' Enables the constraint just added, so later inserts into the link table are checked
        ' against MaterialTehnologic.
        sql = "   ALTER TABLE Link_MaterialTehnologic_GrupeMateriale CHECK CONSTRAINT FK___Link_MaterialTehnologic_GrupeMateriale___MaterialTehnologic"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' Same cascade rules toward GrupeMateriale: deleting a group removes every link row that
        ' points at it.
        sql = "   ALTER TABLE Link_MaterialTehnologic_GrupeMateriale  WITH CHECK ADD  CONSTRAINT FK___Link_MaterialTehnologic_GrupeMateriale___GrupeMateriale FOREIGN KEY(codGrupaMateriale)
   REFERENCES GrupeMateriale (codGrupaMateriale)
   ON UPDATE CASCADE
   ON DELETE CASCADE"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        sql = "   ALTER TABLE Link_MaterialTehnologic_GrupeMateriale CHECK CONSTRAINT FK___Link_MaterialTehnologic_GrupeMateriale___GrupeMateriale"
        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Seeds the 22 material groups created in step 217_0023 with explicit keys 1 to 22. The key
    ''' column is declared without IDENTITY, so each value must be supplied.
    ''' </summary>
    Private Sub sesiunea_217_0024____217_0025_Garvaza_PopulareGrupeMateriale()
        Dim sql As String

        ' Rows 6 to 10 share the group name 'Materiale si Semifabricate' and differ only in code
        ' and transport type. Row 22, with code '00000', is the generic 'Alte materiale de
        ' constructii' entry.
        sql = " INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES ( 1,'06A01','Autobetoniera','Beton-Mortar');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES ( 2,'11550','Autocarosata','Ciment si prefabricate');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES ( 3,'10460','Autocarosata','Confectii metalice');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES ( 4,'10780','Autocarosata','Instalatii');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES ( 5,'11320','Autocarosata','Lemn si confectii din lemn');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES ( 6,'01A01','Autobasculanta','Materiale si Semifabricate');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES ( 7,'02A01','Autocamion','Materiale si Semifabricate');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES ( 8,'04A005','Autoremorchere-remorci treiler<20T','Materiale si Semifabricate');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES ( 9,'03A005','Autotractor pe pneuri cu remorca','Materiale si Semifabricate');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (10,'05A01','Autovehicule speciale','Materiale si Semifabricate');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (11,'27250','Autobasculanta','Materiale de constructii');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (12,'20150','Autocarosata','Materiale de constructii');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (13,'25820','Trailer remorca','Materiale de constructii');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (14,'11050','Autocarosata','Materiale de instalatii');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (15,'02B01','Autocamion','Materiale usoare');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (16,'01A01P','Autobasculanta','Pamânt sau moloz');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (17,'25730','Trailer remorca','Prefabricate beton');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (18,'10090','Autocarosata','Profile tevi metal');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (19,'10940','Autocarosata','Resurse energetice');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (20,'11020','Autocarosata','Var si bitum');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (21,'24581','Autocarosata','Vopsele si lacuri');
 INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireGrupa)  
 VALUES (22,'00000','Autocarosata','Alte materiale de constructii');"
        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Clones CAEN code 0 as CAEN 99 'Materiale proprii', together with CPSA row (0, 0) and every
    ''' IndiceCAEN row of CAEN 0. This gives the new code the same index history as code 0.
    ''' </summary>
    Private Sub sesiunea_217_0025____217_0026_Melrerix_AdaugareCaenMaterialeProprii()
        ' One less than getCodMax is used as the base, because ROW_NUMBER starts at 1. The first
        ' copied index therefore receives exactly the value getCodMax returned. For example, a
        ' return of 501 makes the base 500, and three source rows, ordered by codIndice, get 501,
        ' 502 and 503.
        Dim codIndiceCaenMaterialeProprii_anterior As Long = (New clsGetCod("IndiceCAEN", "codIndice", _cmm)).getCodMax - 1

        ' The CAEN row is inserted first, then CPSA, then IndiceCAEN, all in one batch. Every
        ' copied row has its codCAEN replaced by the literal 99.
        Dim sqlCaen As String = "INSERT INTO CAEN
                      ([90-92], [92-97], [97-2000], codCAEN, CuvantCheie, Denumire, [00-05])
SELECT     [90-92], [92-97], [97-2000], " & 99 & " AS codCAEN, 'Materiale proprii' AS CuvantCheie, 'Materiale proprii' AS Denumire, [00-05]
FROM         CAEN AS CAEN_Sursa
WHERE     (codCAEN = 0);

INSERT INTO CPSA
                      (codCAEN, codCPSA, Denumire)
SELECT     " & 99 & " AS codCAEN, codCPSA, Denumire
FROM         CPSA AS CPSA_Sursa
WHERE     (codCAEN = 0) AND (codCPSA = 0);

INSERT INTO IndiceCAEN
                      (codCAEN, codIndice, Data, PrefixData, Valoare)
SELECT     " & 99 & " AS codCAEN, " & codIndiceCaenMaterialeProprii_anterior & " + ROW_NUMBER() OVER(ORDER BY codIndice) AS codIndice, Data, PrefixData, Valoare
FROM         IndiceCAEN AS IndiceCAEN_Sursa
WHERE     (codCAEN = 0);"

        _NrLiniiAfectate = Me.executeNonQuery(sqlCaen)
    End Sub

    ''' <summary>
    ''' Adds the same three nullable material-group columns to both Resursa and ResursaDecont.
    ''' Unlike the other steps, these results are not stored in _NrLiniiAfectate.
    ''' </summary>
    Private Sub sesiunea_217_0026____217_0027_Melrerix_AdaugareColoaneGrupeMaterialeInInvestitii()
        executeNonQuery(getSqlsColoaneGrupeMateriale____217_0026("Resursa"))
        executeNonQuery(getSqlsColoaneGrupeMateriale____217_0026("ResursaDecont"))

    End Sub

    ''' <summary>
    ''' Builds a single ALTER TABLE that adds three columns by concatenating the table name into the
    ''' text. The group name column here is DenumireGrupaMateriale, while in GrupeMateriale it is
    ''' DenumireGrupa.
    ''' </summary>
    Private Function getSqlsColoaneGrupeMateriale____217_0026(ByVal tabel As String) As String
        Return "ALTER TABLE " & tabel & " ADD 
   	codGrupaMateriale bigint NULL,
   	DenumireTransport VARCHAR(255) NULL,
   	DenumireGrupaMateriale VARCHAR(255) NULL"
    End Function

    ''' <summary>
    ''' Removes six columns, one StergereColoanaStructura call each, in the order listed.
    ''' </summary>
    Private Sub sesiunea_217_0027____217_0028_Dalrovio_StergColoaneCalculRotunjit()

        StergereColoanaStructura("CalculRotunjit")
        StergereColoanaStructura("NrZecRot_Cantitate")
        StergereColoanaStructura("NrZecRot_PretUnitar")
        StergereColoanaStructura("NrZecRot_PretTotal")
        StergereColoanaStructura("NrZecRot_Greutate")
        StergereColoanaStructura("NrZecRot_CursEuro")

    End Sub

#End Region

#Region " sesiunea 218 "
    ''' <summary>
    ''' Dispatcher for 218. For example, "218" runs the file-54 step and recurses with "218.0001".
    ''' That call does no work and recurses with "219", which is returned. If a step throws, the
    ''' recursion stops before the version string advances.
    ''' </summary>
    Private Function sesiunea_218____219(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "218"
                sesiunea_218_0000____218_0001_Dalrovio_AdaugFisierNou()
                versiuneNoua = "218.0001"
            Case "218.0001"
                versiuneNoua = "219"
            Case "219"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_218____219(versiuneNoua)
    End Function


    ''' <summary>
    ''' Adds file 54 "F3Rot" and gives it the same visibility as file 33. Every visibility row of
    ''' file 33 is copied with only the file code changed.
    ''' </summary>
    Private Sub sesiunea_218_0000____218_0001_Dalrovio_AdaugFisierNou()
        AdaugareFisierNou(54, "F3Rot", "Lista cu cantitati de lucrari pe categorii de lucrari", "Lista cu cantitati de lucrari pe categorii de lucrari", 54)

        Dim tb As New DataTable
        Dim adp As New SqlDataAdapter(_cmm)
        ' Reads the rows of file 33 from FisierVizivbilitate. Each row's level range, collection
        ' type and visible flag are passed on unchanged for file 54.
        adp.SelectCommand.CommandText = "SELECT * FROM FisierVizivbilitate WHERE codFisier=" & 33
        adp.Fill(tb)

        Dim dr As DataRow
        For Each dr In tb.Select
            AdaugareVizibilitateFisierCuAtasareFisiereLaStructura( _
                54, Optim.getLongValue(dr("NivelStructuraMinim")), Optim.getLongValue(dr("NivelStructuraMaxim")), _
                Optim.getLongValue(dr("TipColectie")), Optim.getBoolValue(dr("Vizibil")))
        Next

    End Sub

#End Region

#Region " sesiunea 219 "
    'versiunea 219 si versiune intermediara 219.0001
    Private Function sesiunea_219____220(ByVal versiuneVeche As String) As String
        ' Dispatcher for 219. "219" fills the alternate description of file 54, and "219.0001"
        ' runs the version-220 launch step before returning "220".
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "219"
                sesiunea_219_0000____219_0001_Melrerix_CompletezDescriereAlternativaLaFisier54()
                versiuneNoua = "219.0001"
            Case "219.0001"
                sesiunea_LansareVersiune220()
                versiuneNoua = "220"
            Case "220"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_219____220(versiuneNoua)
    End Function

    ''' <summary>
    ''' Writes for file 54 the same DescriereAlternativa text that step 218_0000 passed to
    ''' AdaugareFisierNou.
    ''' </summary>
    Private Sub sesiunea_219_0000____219_0001_Melrerix_CompletezDescriereAlternativaLaFisier54()
        Dim sql As String = "UPDATE    Fisier
SET              DescriereAlternativa = 'Lista cu cantitati de lucrari pe categorii de lucrari'
WHERE     (codFisier = 54)"
        executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Its body is empty, so the 219.0001 step changes only the version string.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune220()

    End Sub
#End Region

#Region " sesiunea 220 "
    ''' <summary>
    ''' Dispatcher for 220. Its only step moves "220" to "221" without touching the database.
    ''' </summary>
    Private Function sesiunea_220____221(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "220"
                versiuneNoua = "221"

            Case "221"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_220____221(versiuneNoua)
    End Function


#End Region


#Region "sesiunea 221"

    ''' <summary>
    ''' Dispatcher for 221. Advances "221" to "222" with no database work.
    ''' </summary>
    Private Function sesiunea_221____222(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "221"
                versiuneNoua = "222"

            Case "222"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_221____222(versiuneNoua)
    End Function
#End Region


#Region "sesiunea 222"

    ''' <summary>
    ''' Dispatcher for 222. Advances "222" to "223" with no database work.
    ''' </summary>
    Private Function sesiunea_222____223(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "222"
                versiuneNoua = "223"

            Case "223"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_222____223(versiuneNoua)
    End Function
#End Region

#Region "sesiunea 223"

    ''' <summary>
    ''' Dispatcher for 223. Advances "223" to "224" with no database work.
    ''' </summary>
    Private Function sesiunea_223____224(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "223"
                versiuneNoua = "224"

            Case "224"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_223____224(versiuneNoua)
    End Function

#End Region

#Region "sesiunea 224"

    ''' <summary>
    ''' Dispatcher for 224. Advances "224" to "225" with no database work.
    ''' </summary>
    Private Function sesiunea_224____225(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "224"
                versiuneNoua = "225"

            Case "225"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return sesiunea_224____225(versiuneNoua)
    End Function
#End Region


#Region "sesiunea 225"

    ''' <summary>
    ''' Dispatcher for 225. Advances "225" to "226" with no database work.
    ''' </summary>
    Private Function sesiunea_225____226(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "225"
                versiuneNoua = "226"
            Case "226"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_225____226(versiuneNoua)
    End Function
#End Region

#Region " Sesiunea 226 "
    ''' <summary>
    ''' Dispatcher for 226. Runs two template-import steps in order, through "226.0001" and
    ''' "226.0002", then advances to "227".
    ''' </summary>
    Private Function sesiunea_226____227(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "226"
                sesiunea_226_0000____226_0001_Garvaza_ImportInvestitieSablonOptiuniRaportare_OFE()
                versiuneNoua = "226.0001"
            Case "226.0001"
                sesiunea_226_0001____226_0002_Garvaza_ImportInvestitieSablonOptiuniRaportare_AM()
                versiuneNoua = "226.0002"
            Case "226.0002"
                versiuneNoua = "227"
            Case "227"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_226____227(versiuneNoua)
    End Function

    ''' <summary>
    ''' Imports the offers preview investment from PreviewOferte.isam in the application folder. If
    ''' the file is absent, the user is shown a message and an exception stops the update before
    ''' this step changes anything.
    ''' </summary>
    Private Sub sesiunea_226_0000____226_0001_Garvaza_ImportInvestitieSablonOptiuniRaportare_OFE()
        If System.IO.File.Exists(Application.StartupPath & "\PreviewOferte.isam") = False Then
            MessageBox.Show("Lipseste fisierul " & Application.StartupPath & "\PreviewOferte.isam" & vbCrLf & "Updatul bazei de date nu poate continua fara acest fisier", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Throw New Exception("Lipseste " & Application.StartupPath & "\PreviewOferte.isam")
        End If
        ' Removes any existing preview project in the investment collection before the import
        ' runs.
        stergerePreventivaProiectPreview(enum_tipuriColectii.enumColectieInvestitii)
        ' Reloads utileAplicatie.Information__schema.columns through _cmm before the import form
        ' is created.
        utileAplicatie.Information__schema.columns.ReFillDataSet(True, _cmm)
        Dim frmIE As New frmImportExportNew2(frmImportExportNew2.tipuriImpExp.ImportInvestitii, -1, -1, -1)
        frmIE.SetupImportInvestitii(Application.StartupPath & "\PreviewOferte.isam", _cmm)
        ' The import target structure code is set to the fixed value -777 before the import is
        ' run.
        frmIE.setCodStructura = -777
        ' The import receives _cmm's connection and transaction, so it runs inside the same
        ' transaction as the preceding steps.
        frmIE.I00_ImportInvestitii(Nothing, Nothing, _cmm.Connection, _cmm.Transaction, False)
    End Sub
#End Region

End Class
