' Schema and data migration steps for a SQL Server database, each a private Sub named by the
' session pair it moves from and to, so they are meant to run in ascending session order. Every
' step builds T-SQL text in the local string s and sends it through executeNonQuery, storing the
' result in the shared field _NrLiniiAfectate, which is overwritten by each call and so keeps only
' the value of the last statement. Later steps depend on earlier ones: the procedure created in
' session 0040 is altered in 0050, and Fisier rows removed in 0046 are absent when 0047 numbers
' positions. The price-base import in 0051 reads the shared command _cmm and gets its resource
' query from getSqlsUnionResurse.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Globalization
Imports GarneTo.Utilitare

Partial Public Class updateDBClient

    ''' <summary>
    ''' The body is empty, so this session issues no SQL.
    ''' </summary>
    Private Sub sesiunea_000_0038____000_0039_Dalrovio_ModificTabelStructuraDevizGeneral()
    End Sub

    Private Sub sesiunea_000_0039____000_0040_Dalrovio_NivelPeGrupResursa()
        ' Only rows whose Nivel is exactly 0 are raised to 1; after a first run no such rows
        ' remain, so running it again changes nothing.
        Dim s As String = "UPDATE GrupResursa SET Nivel=1 WHERE Nivel=0"
        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0040____000_0041_Galrilor_SprocAddNormaCompusa()
        ' Dropping any existing addNormaCompusa first lets the CREATE below succeed on a database
        ' that already has it; CREATE PROCEDURE must be the first statement of its batch, which is
        ' why the drop runs as a separate executeNonQuery.
        Dim s As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[addNormaCompusa]') AND type in (N'P', N'PC'))" & vbCrLf & _
                          "DROP PROCEDURE [dbo].[addNormaCompusa]"
        _NrLiniiAfectate = executeNonQuery(s)

        ' The procedure allocates new codNormaCompusa values in a range above 50000000: with no
        ' such rows it uses 50000001, and with a current maximum of 50000007 it uses 50000008.
        ' UPDLOCK with HOLDLOCK inside the transaction keeps the scanned range locked until
        ' COMMIT, so two concurrent callers cannot read the same maximum. The new code is returned
        ' as a one-row result set by the final SELECT, not as a return value.
        s = "CREATE PROCEDURE [dbo].[addNormaCompusa]" & vbCrLf & _
            vbTab & "@Denumire varchar(max)," & vbCrLf & _
            vbTab & "@Simbol varchar(max)," & vbCrLf & _
            vbTab & "@UM varchar(max)" & vbCrLf & _
            "AS" & vbCrLf & _
            "BEGIN" & vbCrLf & _
            vbTab & "SET NOCOUNT ON" & vbCrLf & _
            vbTab & vbCrLf & _
            vbTab & "DECLARE @codNou int" & vbCrLf & vbCrLf & _
            vbTab & "BEGIN TRAN" & vbCrLf & _
            vbTab & "SELECT @codNou = MAX(codNormaCompusa) FROM NormaCompusa WITH (UPDLOCK, HOLDLOCK)" & vbCrLf & _
            vbTab & "WHERE codNormaCompusa > 50000000" & vbCrLf & vbCrLf & _
            vbTab & "IF @codNou IS NULL" & vbCrLf & _
            vbTab & vbTab & "SET @codNou = 50000001" & vbCrLf & _
            vbTab & "ELSE" & vbCrLf & _
            vbTab & vbTab & "SET @codNou = @codNou + 1" & vbCrLf & vbCrLf & _
            vbTab & "INSERT INTO NormaCompusa(codNormaCompusa, Denumire, Simbol, UM)" & vbCrLf & _
            vbTab & "VALUES (@codNou, @Denumire, @Simbol, @UM)" & vbCrLf & _
            vbTab & "COMMIT TRAN" & vbCrLf & vbCrLf & _
            vbTab & "SELECT @codNou" & vbCrLf & vbCrLf & _
            "END"

        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0041____000_0042_Dalrovio_ModificDistantaParcursaInFunctieDeSimbol()
        Dim s As String
        ' Every row is reset to 1 first, so any symbol that the loop below cannot parse keeps the
        ' distance 1.
        s = "UPDATE GrupResursa SET DistantaParcursa=1"
        _NrLiniiAfectate = executeNonQuery(s)

        'ia toate resursele cu TR....  has pretunitartransport <> 0 & have ditinct item values
        s = "SELECT Simbol FROM GrupResursa WHERE simbol LIKE 'TR%' AND " & _
            " PretUnitarTransport<>0 GROUP BY Simbol"
        Dim da As SqlDataAdapter
        Dim dt As DataTable
        ' The shared command object _cmm is reused for this query, so its CommandText is
        ' overwritten here.
        _cmm.CommandText = s
        da = New SqlDataAdapter(_cmm)
        dt = New DataTable
        da.Fill(dt)
        Dim cod$ = ""
        Dim foundRows As DataRow
        For Each foundRows In dt.Select
            Try
                cod = "1"
                ' The distance is read from the tail of the symbol: symbols containing TRB22 drop
                ' their first 8 characters, all others their first 6. For example "TRA01A025"
                ' leaves "025", which parses as 25, and "TRB22ABC12.5K" leaves "12.5K".
                If foundRows.Item("Simbol").ToString.IndexOf("TRB22") <> -1 Then
                    cod = foundRows.Item("Simbol").ToString.Substring(8)
                Else
                    cod = foundRows.Item("Simbol").ToString.Substring(6)
                End If

                ' A single trailing letter is removed, so "12.5K" becomes "12.5"; only the last
                ' character is checked, and an empty remainder makes Chars throw, which the Catch
                ' below turns into a skipped row.
                If Char.IsLetter(cod.Chars(cod.Length - 1)) Then
                    cod = cod.Substring(0, cod.Length - 1)
                End If
                Dim distanta As Decimal
                ' NumberStyles.Float with the invariant culture accepts a sign, surrounding
                ' blanks, a '.' decimal point and an exponent, but no thousands separators; a
                ' remainder that fails to parse leaves the row at the distance 1 set earlier.
                If Not Decimal.TryParse(cod, NumberStyles.Float, CultureInfo.InvariantCulture, distanta) Then Continue For
                ' The distance is formatted with the invariant culture so the SQL literal always
                ' uses '.' as decimal point, and single quotes in the symbol are doubled so the
                ' value stays inside its string literal.
                s = "UPDATE GrupResursa SET" & _
                    " DistantaParcursa=" & distanta.ToString(CultureInfo.InvariantCulture) & _
                    " WHERE Simbol='" & foundRows.Item("Simbol").ToString.Replace("'", "''") & "'"

                _NrLiniiAfectate = executeNonQuery(s)
            Catch
                Continue For
            End Try
        Next

        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0042____000_0043_Dalrovio_ModificCodRecapitulatieAtasateLadevizSiDecont()
        Dim s As String

        ' Positive codes are negated, so 12 becomes -12; codes that are already zero or negative
        ' are left alone, which keeps a second run from flipping them back.
        s = "UPDATE Recapitulatie SET codRecapitulatie=-codRecapitulatie WHERE codRecapitulatie>0"
        _NrLiniiAfectate = executeNonQuery(s)

        ' RecapitulatieDecont gets the same sign change, keeping its codRecapitulatie values
        ' consistent with Recapitulatie.
        s = "UPDATE RecapitulatieDecont SET codRecapitulatie=-codRecapitulatie WHERE codRecapitulatie>0"
        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0043____000_0044_Melrerix_AdaugCampBeneficiarInStructura()
        ' The column is nullable and has no default, so existing Structura rows get NULL; SQL
        ' Server rejects the ALTER if a Beneficiar column already exists.
        Dim s As String = "ALTER TABLE Structura ADD Beneficiar VARCHAR(MAX) NULL"
        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0044____000_0045_Dalrovio_AdaugCampBeneficiarInDeviz_LinkDecontDeviz()
        ' Deviz and Link_Decont_Deviz each get their own nullable Beneficiar column, added in two
        ' separate statements.
        Dim s As String = "ALTER TABLE Deviz ADD Beneficiar VARCHAR(MAX) NULL"
        _NrLiniiAfectate = executeNonQuery(s)

        s = "ALTER TABLE Link_Decont_Deviz ADD Beneficiar VARCHAR(MAX) NULL"
        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    ''' <summary>
    ''' The body is empty, so this session issues no SQL.
    ''' </summary>
    Private Sub sesiunea_000_0045____000_0046_Melrerix_AdaugC10_C11_in_fisiere()
    End Sub

    Private Sub sesiunea_000_0046____000_0047_Dalrovio_StergDosarRaportareDinFisier()
        Dim s As String
        ' Link rows are deleted before the Fisier row itself, so no Link_Structura_Fisier row is
        ' left referring to codFisier 14.
        s = "DELETE FROM Link_Structura_Fisier WHERE codFisier=14"
        _NrLiniiAfectate = executeNonQuery(s)

        s = "DELETE FROM Fisier WHERE codFisier=14"
        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0047____000_0048_Dalrovio_AdaugColoaneTabelFisier()
        Dim s As String
        ' Each ALTER runs as its own batch, so the new column already exists when the following
        ' UPDATE batches are compiled.
        s = "ALTER TABLE Fisier ADD Pozitie INTEGER"
        _NrLiniiAfectate = executeNonQuery(s)

        ' Positions are assigned in a fixed order: every row first gets Pozitie equal to
        ' codFisier, codes below 12 are then shifted up by 2, and codes 13 and 12 take positions 1
        ' and 2. For example codFisier 3 ends at 5, 11 at 13, 13 at 1, 12 at 2 and 15 stays at 15,
        ' so the shifted values never collide with the two moved rows.
        s = "UPDATE Fisier SET Pozitie=codFisier"
        _NrLiniiAfectate = executeNonQuery(s)

        s = "UPDATE Fisier SET Pozitie=codFisier+2 WHERE codFisier<12"
        _NrLiniiAfectate = executeNonQuery(s)

        s = "UPDATE Fisier SET Pozitie=1 WHERE codFisier=13"
        _NrLiniiAfectate = executeNonQuery(s)

        s = "UPDATE Fisier SET Pozitie=2 WHERE codFisier=12"
        _NrLiniiAfectate = executeNonQuery(s)

        s = "ALTER TABLE Fisier ADD TipFisier INTEGER"
        _NrLiniiAfectate = executeNonQuery(s)

        ' TipFisier is set to 0 for all rows before codFisier 15 and 16 are marked with 1, so no
        ' row is left with NULL.
        s = "UPDATE Fisier SET TipFisier=0"
        _NrLiniiAfectate = executeNonQuery(s)

        s = "UPDATE Fisier SET TipFisier=1 WHERE codFisier IN (15, 16)"
        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0048____000_0049_Dalrovio_AdaugPaginaStartDosarRaportare()
        Dim s As String
        s = "ALTER TABLE DosarRaportare ADD PaginaStart INTEGER"
        _NrLiniiAfectate = executeNonQuery(s)

        ' Existing rows get PaginaStart 1; without this UPDATE the new column would stay NULL for
        ' them.
        s = "UPDATE DosarRaportare SET PaginaStart=1"
        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0049____000_0050_Galrilor_ModifTriggereIndicatoarePentruIntroducereNormeCompuse()
        Dim s As String
        ' Three triggers copy codUtilizator down the hierarchy whenever it appears in an UPDATE's
        ' SET list: Articole to Variante, Capitole to Articole and Variante, and Indicatoare to
        ' Capitole, Articole and Variante. Each trigger joins the base table rather than the
        ' inserted pseudo-table, so every child row receives its parent's current codUtilizator,
        ' not only the children of updated rows. CREATE TRIGGER must be alone in its batch, so
        ' each one is sent separately, and the statement fails if a trigger of that name already
        ' exists.
        s = "CREATE TRIGGER simbolDenumireArticolModificat ON Articole FOR UPDATE" & vbCrLf & _
            "AS" & vbCrLf & _
            "IF UPDATE(codUtilizator)" & vbCrLf & _
            "BEGIN " & vbCrLf & _
            vbTab & "UPDATE Variante  " & vbCrLf & _
            vbTab & "    SET Variante.codUtilizator = Articole.codUtilizator" & vbCrLf & _
            vbTab & "    FROM Articole INNER JOIN Variante ON Variante.codArticol=Articole.codarticol" & vbCrLf & _
            "END"

        _NrLiniiAfectate = executeNonQuery(s)

        ' When the server allows nested triggers, the UPDATE of Articole.codUtilizator made here
        ' also fires simbolDenumireArticolModificat, which updates Variante again.
        s = "CREATE TRIGGER simbolCapitolModificat ON Capitole FOR UPDATE" & vbCrLf & _
            "AS" & vbCrLf & _
            "IF UPDATE(codUtilizator)" & vbCrLf & _
            "BEGIN " & vbCrLf & _
            vbTab & "UPDATE Articole  " & vbCrLf & _
            vbTab & "    SET Articole.codUtilizator = Capitole.codUtilizator" & vbCrLf & _
            vbTab & "    FROM Capitole INNER JOIN Articole ON Articole.codCapitol = Capitole.codCapitol" & vbCrLf & _
            vbTab & "UPDATE Variante  " & vbCrLf & _
            vbTab & "    SET Variante.codUtilizator = Capitole.codUtilizator" & vbCrLf & _
            vbTab & "    FROM (Capitole INNER JOIN Articole ON Articole.codCapitol = Capitole.codCapitol)" & vbCrLf & _
            vbTab & vbTab & vbTab & "INNER JOIN Variante ON Variante.codArticol=Articole.codarticol" & vbCrLf & _
            "END"
        _NrLiniiAfectate = executeNonQuery(s)

        s = "CREATE TRIGGER simbolIndicatorModificat ON Indicatoare FOR UPDATE" & vbCrLf & _
            "AS" & vbCrLf & _
            "IF UPDATE(codUtilizator)" & vbCrLf & _
            "BEGIN " & vbCrLf & _
            vbTab & "UPDATE Capitole  " & vbCrLf & _
            vbTab & "    SET Capitole.codUtilizator = Indicatoare.codUtilizator" & vbCrLf & _
            vbTab & "    FROM Indicatoare INNER JOIN Capitole ON Capitole.codIndicator = Indicatoare.codIndicator" & vbCrLf & _
            vbTab & "UPDATE Articole  " & vbCrLf & _
            vbTab & "    SET Articole.codUtilizator = Indicatoare.codUtilizator" & vbCrLf & _
            vbTab & "    FROM (Indicatoare INNER JOIN Capitole ON Indicatoare.codIndicator = capitole.codIndicator) " & vbCrLf & _
            vbTab & vbTab & "    INNER JOIN Articole ON Articole.codCapitol = Capitole.codCapitol" & vbCrLf & _
            vbTab & "UPDATE Variante  " & vbCrLf & _
            vbTab & "    SET Variante.codUtilizator = Indicatoare.codUtilizator" & vbCrLf & _
            vbTab & "    FROM ((Indicatoare INNER JOIN Capitole ON Indicatoare.codIndicator = capitole.codIndicator) " & vbCrLf & _
            vbTab & vbTab & "    INNER JOIN Articole ON Articole.codCapitol = Capitole.codCapitol)" & vbCrLf & _
            vbTab & vbTab & vbTab & "    INNER JOIN Variante ON Variante.codArticol=Articole.codarticol" & vbCrLf & _
            "END"

        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0050____000_0051_Galrilor_ModificareSProcAddNormaCompusa()
        Dim s As String = ""
        ' ALTER keeps the procedure created in session 0040 together with its permissions, so that
        ' session must have run first. The new @codArticol parameter selects a parent article
        ' whose Denumire and Simbol are prefixed to the given values and whose codUtilizator is
        ' copied: parent Simbol "A1" with @Simbol ".3" stores "A1.3". If no article matches, the
        ' parent variables stay NULL and, with the default CONCAT_NULL_YIELDS_NULL setting,
        ' Denumire and Simbol are stored as NULL. The parent lookup happens before BEGIN TRAN,
        ' outside the locked range.
        s = "ALTER PROCEDURE [dbo].[addNormaCompusa]" & vbCrLf & _
            vbTab & "@Denumire varchar(max)," & vbCrLf & _
            vbTab & "@Simbol varchar(max)," & vbCrLf & _
            vbTab & "@UM varchar(max)," & vbCrLf & _
            vbTab & "@codArticol bigint" & vbCrLf & _
            "AS" & vbCrLf & _
            "BEGIN" & vbCrLf & _
            vbTab & "SET NOCOUNT ON" & vbCrLf & _
            vbTab & vbCrLf & _
            vbTab & "DECLARE @codNou int" & vbCrLf & _
            vbTab & "DECLARE @DenumireParinte varchar(255)" & vbCrLf & _
            vbTab & "DECLARE @SimbolParinte varchar(255)" & vbCrLf & _
            vbTab & "DECLARE @codUtilizator int" & vbCrLf & vbCrLf & _
            vbTab & "SELECT @DenumireParinte = Denumire, @SimbolParinte = Simbol," & vbCrLf & _
            vbTab & vbTab & "@codUtilizator = codUtilizator" & vbCrLf & _
            vbTab & "FROM Articole" & vbCrLf & _
            vbTab & "WHERE codArticol = @codArticol" & vbCrLf & vbCrLf & _
            vbTab & "BEGIN TRAN" & vbCrLf & _
            vbTab & "SELECT @codNou = MAX(codNormaCompusa) FROM NormaCompusa WITH (UPDLOCK, HOLDLOCK)" & vbCrLf & _
            vbTab & "WHERE codNormaCompusa > 50000000" & vbCrLf & vbCrLf & _
            vbTab & "IF @codNou IS NULL" & vbCrLf & _
            vbTab & vbTab & "SET @codNou = 50000001" & vbCrLf & _
            vbTab & "ELSE" & vbCrLf & _
            vbTab & vbTab & "SET @codNou = @codNou + 1" & vbCrLf & vbCrLf & _
            vbTab & "INSERT INTO NormaCompusa(codNormaCompusa, codArticol, Denumire, Simbol, UM, codUtilizator)" & vbCrLf & _
            vbTab & "VALUES (@codNou, @codArticol, @DenumireParinte + @Denumire, @SimbolParinte + @Simbol, @UM, @codUtilizator)" & vbCrLf & _
            vbTab & "COMMIT TRAN" & vbCrLf & vbCrLf & _
            vbTab & "SELECT @codNou" & vbCrLf & vbCrLf & _
            "END"
        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    Private Sub sesiunea_000_0051____000_0052_Dalrovio_ImportBazeDePretLaDeviz()
        Dim s As String
        ' The new codBazaPret column must exist before the INSERT into Resursa below, which fills
        ' it.
        s = "ALTER TABLE Resursa ADD codBazaPret INTEGER"
        _NrLiniiAfectate = executeNonQuery(s)

        Dim codVol As Long = 0
        ' The connection and transaction of _cmm are passed to AddStructuraNoua, and the structure
        ' code it returns becomes the parent of every Deviz row inserted below.
        Dim codStructuraBazaDePret As Long = GarneTo.Utilitare.UtilInv.AddStructuraNoua(codVol, 1501, "Baze De Pret", False, _cmm.Connection, _cmm.Transaction, 6, False, Today)

        ' The structure's name, symbol and position are then overwritten with fixed values.
        s = "UPDATE Structura SET Denumire='Baze De Pret', Simbol='', Pozitie=99999999999 WHERE codStructura=" & codStructuraBazaDePret
        _NrLiniiAfectate = executeNonQuery(s)
        ' Price bases are imported only when BazaPret has at least one row; otherwise only the
        ' column and the structure are created.
        If GarneTo.Utilitare.Optim.getLongValue(executeScalar("SELECT COUNT(*) FROM BazaPret")) > 0 Then
            ' The offset maps each codBazaPret above every existing codDeviz below 99999999, with
            ' the smallest base landing 5 above that maximum. For example with a maximum codDeviz
            ' of 120 and a minimum codBazaPret of 1 the offset is 124, so bases 1 and 3 become
            ' Deviz codes 125 and 127.
            Dim deltaCodDeviz As Long = GarneTo.Utilitare.Optim.getLongValue(executeScalar("SELECT MAX(codDeviz) FROM Deviz WHERE codDeviz<99999999")) - GarneTo.Utilitare.Optim.getLongValue(executeScalar("SELECT MIN(codBazaPret) FROM BazaPret")) + 5

            ' One Deviz row is created per BazaPret row, placed under the new structure with the
            ' fixed colour 'Red' and TipColectie 6; the resources below use the same offset, so
            ' they attach to these rows.
            s = "   INSERT INTO Deviz(codStructura, codDeviz, Denumire, CuloareAfisata, TipColectie) " & vbCrLf & _
                "   SELECT " & codStructuraBazaDePret & " AS codStructura, codBazaPret+" & deltaCodDeviz & " AS codDeviz, Denumire, 'Red', 6" & vbCrLf & _
                "   FROM BazaPret"
            _NrLiniiAfectate = executeNonQuery(s)

            'insert in Resurse
            Dim sqlsUnionResurse As String = getSqlsUnionResurse()

            ' Res.* is inserted by position, so the union built by getSqlsUnionResurse must list
            ' its 31 columns in exactly the order written after codDeviz here. Rows without a
            ' codBazaPret are left out, which removes every ListaResurse row and every resource
            ' not linked to a price base; DISTINCT drops identical rows that the outer joins can
            ' produce.
            s = "   INSERT INTO Resursa " & vbCrLf & _
                "   (" & vbCrLf & _
                "         codDeviz " & vbCrLf & _
                "       , codBazaPret, codResursa, codSursa, Tip" & vbCrLf & _
                "       , Simbol, Denumire, UM, Greutate, codGrup1, DenumireGrup1, codGrup2, DenumireGrup2, Pret449" & vbCrLf & _
                "       , ConsumCarburant, TipUtilaj" & vbCrLf & _
                "       , SimbolOferta, DenumireOferta, UMOferta, codGrup1Oferta, DenumireGrup1Oferta, codGrup2Oferta, DenumireGrup2Oferta" & vbCrLf & _
                "       , Pret, Moneda, DataPret, codPartener, DenumirePartener, DataSetarePret, SursaPret, IndexPretReferinta, codPretSursa" & vbCrLf & _
                "   )" & vbCrLf & _
                "   SELECT DISTINCT " & vbCrLf & _
                "       codBazaPret+" & deltaCodDeviz & " AS codDeviz" & vbCrLf & _
                "       , Res.*" & vbCrLf & _
                "   FROM (" & sqlsUnionResurse & ") AS Res " & vbCrLf & _
                "   WHERE NOT(Res.codBazaPret IS NULL)"

            _NrLiniiAfectate = executeNonQuery(s)
        End If
    End Sub

    ''' <summary>
    ''' Builds a single query joining five resource sources with UNION ALL, each tagged by Tip 1 to
    ''' 5, with codResursa offset by Tip times 1e8 so codes from different source tables cannot
    ''' collide: material 42 becomes 100000042 and labour 42 becomes 200000042. UNION ALL matches
    ''' columns by position and takes the names from the first branch, so every branch must keep the
    ''' same column order. Today's date, rendered by Optim.DataInString, is embedded as
    ''' DataSetarePret in all branches.
    ''' </summary>
    Private Function getSqlsUnionResurse() As String
        Dim s As String
        Dim sTmp As String
        s = ""

        ' For each material the price comes from its Link_BazaPret_Material offer when one exists;
        ' otherwise it falls back to the reference offer price whose IndexPretReferinta equals
        ' Versiune.PrefixPretRef. SursaPret records which case applied, using the text of
        ' utilListePreturi.sp_PretOferta or sp_NouImportat. The inner L_BP_M query keeps only
        ' links whose codPretMaterialOferta matches a PretMaterialOferta row.
        Dim sSubqOferte As String = _
            "   SELECT L_BP_M.codBazaPret, MT.codMaterial, CASE WHEN L_BP_M.codPretMaterialOferta IS NULL " & vbCrLf & _
            "      THEN PMOR.codPretMaterialOferta ELSE L_BP_M.codPretMaterialOferta END AS codPretMaterialOferta, " & vbCrLf & _
            "      CASE WHEN L_BP_M.codPretMaterialOferta IS NULL THEN PMOR.codMaterialOferta ELSE L_BP_M.codMaterialOferta END AS codMaterialOferta, " & vbCrLf & _
            "      CASE WHEN L_BP_M.codPretMaterialOferta IS NULL THEN '" & utilListePreturi.sp_NouImportat.ToString & "' ELSE '" & utilListePreturi.sp_PretOferta.ToString & "' END AS SursaPret, " & vbCrLf & _
            "       PMOR.IndexPretReferinta " & vbCrLf & _
            "   FROM  MaterialTehnologic AS MT LEFT JOIN" & vbCrLf & _
            "      (" & vbCrLf & _
            "           SELECT Link_BazaPret_Material.codBazaPret, Link_BazaPret_Material.codMaterial, Link_BazaPret_Material.codPretMaterialOferta, " & vbCrLf & _
            "               PretMaterialOferta.codMaterialOferta" & vbCrLf & _
            "           FROM  Link_BazaPret_Material INNER JOIN" & vbCrLf & _
            "               PretMaterialOferta ON Link_BazaPret_Material.codPretMaterialOferta = PretMaterialOferta.codPretMaterialOferta" & vbCrLf & _
            "      ) AS L_BP_M ON MT.codMaterial = L_BP_M.codMaterial LEFT JOIN" & vbCrLf & _
            "      PretMaterialOferta AS PMOR INNER JOIN" & vbCrLf & _
            "      Versiune AS V ON PMOR.IndexPretReferinta = V.PrefixPretRef INNER JOIN" & vbCrLf & _
            "      MaterialeReferinta AS MR INNER JOIN" & vbCrLf & _
            "      Link_MaterialTehnologic_MaterialOferta AS L_MT_MO ON MR.codMaterial = L_MT_MO.codMaterial AND " & vbCrLf & _
            "      MR.codMaterialOferta = L_MT_MO.codMaterialOferta ON PMOR.codMaterialOferta = MR.codMaterialOferta ON MT.codMaterial = L_MT_MO.codMaterial"

        ' The material branch takes group codes from the CAEN and CPSA classification of the
        ' technological material, offer group codes from the offer's CPSA, and the partner and
        ' price from the offer price chosen by the subquery xxx.
        sTmp = _
            "   SELECT xxx.codBazaPret, MT.codMaterial + 1e8 AS codResursa, MT.codMaterial AS codSursa, 1 AS Tip, MT.codEx AS Simbol, MT.Denumire, MT.UM, MT.Greutate, " & vbCrLf & _
            "      CAEN_T.codCAEN AS codGrup1, CAEN_T.Denumire AS DenumireGrup1, CPSA_T.codCPSA AS codGrup2, CPSA_T.Denumire AS DenumireGrup2, " & vbCrLf & _
            "      MT.Pret449, 0 AS ConsumCarburant, '' AS TipUtilaj, MT.codEx AS SimbolOferta, MT.Denumire AS DenumireOferta, MT.UM AS UMOferta, " & vbCrLf & _
            "      CAEN_O.codCAEN AS codGrup1Oferta, CAEN_O.Denumire AS DenumireGrup1Oferta, CPSA_O.codCPSA AS codGrup2Oferta, " & vbCrLf & _
            "      CPSA_O.Denumire AS DenumireGrup2Oferta, PMO.Pret, PMO.Moneda, PMO.Data AS DataPret, MO.codPartener, P.Denumire AS DenumirePartener, " & vbCrLf & _
            "      " & Optim.DataInString(Today()) & " AS DataSetarePret, xxx.SursaPret, xxx.IndexPretReferinta, xxx.codPretMaterialOferta AS codPretSursa " & vbCrLf & _
            "   FROM      (" & sSubqOferte & ") AS xxx " & vbCrLf & _
            "	    INNER JOIN MaterialTehnologic AS MT " & vbCrLf & _
            "		     ON xxx.codMaterial = MT.codMaterial " & vbCrLf & _
            "	    LEFT OUTER JOIN	Link_MaterialTehnologic_CPSA AS L_MT_CPSA" & vbCrLf & _
            "	    INNER JOIN CPSA AS CPSA_T" & vbCrLf & _
            "	    	 ON L_MT_CPSA.codCAEN = CPSA_T.codCAEN AND L_MT_CPSA.codCPSA = CPSA_T.codCPSA " & vbCrLf & _
            "	    INNER JOIN CAEN AS CAEN_T" & vbCrLf & _
            "	    	 ON CPSA_T.codCAEN = CAEN_T.codCAEN" & vbCrLf & _
            "	    	 ON MT.codMaterial = L_MT_CPSA.codMaterial " & vbCrLf & _
            "	    LEFT OUTER JOIN	CPSA AS CPSA_O " & vbCrLf & _
            "	    INNER JOIN Link_MaterialOferta_CPSA AS L_MO_CPSA" & vbCrLf & _
            "	    	 ON CPSA_O.codCAEN = L_MO_CPSA.codCAEN AND CPSA_O.codCPSA = L_MO_CPSA.codCPSA " & vbCrLf & _
            "	    INNER JOIN CAEN AS CAEN_O" & vbCrLf & _
            "	    	 ON CPSA_O.codCAEN = CAEN_O.codCAEN " & vbCrLf & _
            "	    RIGHT OUTER JOIN MaterialOferta AS MO " & vbCrLf & _
            "	    INNER JOIN Parteneri AS P" & vbCrLf & _
            "	    	 ON MO.codPartener = P.codPartener " & vbCrLf & _
            "	    INNER JOIN PretMaterialOferta AS PMO" & vbCrLf & _
            "	    	 ON MO.codMaterialOferta = PMO.codMaterialOferta" & vbCrLf & _
            "	    	 ON L_MO_CPSA.codMaterialOferta = PMO.codMaterialOferta" & vbCrLf & _
            "	    	 ON xxx.codPretMaterialOferta = PMO.codPretMaterialOferta"
        s &= sTmp

        ' Labour follows the same pattern as materials: a Link_BazaPret_Manopera price if present,
        ' otherwise the PretManopera row matching the Versiune reference prefix.
        Dim sSubqManopera As String = "   SELECT L_BP_M.codBazaPret, M.codManopera, CASE WHEN L_BP_M.codPretManopera IS NULL " & vbCrLf & _
            "      THEN PM.codPretManopera ELSE L_BP_M.codPretManopera END AS codPretManopera, CASE WHEN L_BP_M.codPretManopera IS NULL " & vbCrLf & _
            "      THEN '" & utilListePreturi.sp_NouImportat.ToString & "' ELSE '" & utilListePreturi.sp_PretOferta.ToString & "' END AS SursaPret, PM.IndexPretReferinta " & vbCrLf & _
            "   FROM  PretManopera AS PM INNER JOIN" & vbCrLf & _
            "      Versiune AS V ON PM.IndexPretReferinta = V.PrefixPretRef RIGHT JOIN" & vbCrLf & _
            "      Manopera AS M ON PM.codManopera = M.codManopera LEFT JOIN" & vbCrLf & _
            "       (" & vbCrLf & _
            "           SELECT codbazaPret, codManopera, codPretManopera" & vbCrLf & _
            "           FROM  Link_BazaPret_Manopera" & vbCrLf & _
            "       ) AS L_BP_M ON M.codManopera = L_BP_M.codManopera"

        ' The labour branch takes its groups from COR and COR2 and fills every offer and partner
        ' column with blanks or zeros.
        sTmp = _
            "   SELECT L_M_PM.codBazaPret, M.codManopera + 2e8 AS codResursa, M.codManopera AS codSursa, 2 AS Tip, M.codEx AS Simbol, M.Denumire, M.UM, 0 AS ConsumCarburant, " & vbCrLf & _
            "      COR.codCOR AS codGrup1, COR.Denumire AS DenumireGrup1, COR2.codCOR2 AS codGrup2, COR2.Denumire AS DenumireGrup2, " & vbCrLf & _
            "      M.Pret449, 0 AS Expr1, '' AS TipUtilaj, '' AS SimbolOferta, '' AS DenumireOferta, '' AS UMOferta, 0 AS codGrup1Oferta, '' AS DenumireGrup1Oferta, " & vbCrLf & _
            "      0 AS codGrup2Oferta, '' AS DenumireGrup2Oferta, PM.Pret, PM.Moneda, PM.Data AS DataPret, 0 AS codPartener, '' AS DenumirePartener, " & vbCrLf & _
            "      " & Optim.DataInString(Today()) & " AS DataSetarePret, L_M_PM.SursaPret, L_M_PM.IndexPretReferinta, L_M_PM.codPretManopera AS codPretSursa " & vbCrLf & _
            "   FROM  PretManopera AS PM INNER JOIN" & vbCrLf & _
            "      (" & sSubqManopera & ") AS L_M_PM ON " & vbCrLf & _
            "      PM.codPretManopera = L_M_PM.codPretManopera RIGHT  JOIN" & vbCrLf & _
            "      Link_Manopera_COR AS L_M_COR INNER JOIN" & vbCrLf & _
            "      COR2 ON L_M_COR.codCOR = COR2.codCOR AND L_M_COR.codCOR2 = COR2.codCOR2 INNER JOIN" & vbCrLf & _
            "      COR ON COR2.codCOR = COR.codCOR RIGHT  JOIN" & vbCrLf & _
            "      Manopera AS M ON L_M_COR.codManopera = M.codManopera ON L_M_PM.codManopera = M.codManopera"
        s &= vbCrLf & "UNION ALL" & vbCrLf & sTmp

        ' Machinery uses Link_BazaPret_Utilaj prices with the same fallback to reference
        ' PretUtilaj rows selected through Versiune.
        Dim sSubqUtilaj As String = "   SELECT L_BP_U.codBazaPret, U.codUtilaj, CASE WHEN L_BP_U.codPretUtilaj IS NULL THEN PU.codPretUtilaj ELSE L_BP_U.codPretUtilaj END AS codPretUtilaj, " & vbCrLf & _
            "      CASE WHEN L_BP_U.codPretUtilaj IS NULL THEN '" & utilListePreturi.sp_NouImportat.ToString & "' ELSE '" & utilListePreturi.sp_PretOferta.ToString & "' END AS SursaPret, " & vbCrLf & _
            "       PU.IndexPretReferinta " & vbCrLf & _
            "   FROM  " & vbCrLf & _
            "       (" & vbCrLf & _
            "           SELECT codBazaPret, codPretUtilaj, codUtilaj" & vbCrLf & _
            "           FROM  Link_BazaPret_Utilaj" & vbCrLf & _
            "       ) AS L_BP_U RIGHT JOIN" & vbCrLf & _
            "      Utilaj AS U ON L_BP_U.codUtilaj = U.codUtilaj LEFT JOIN" & vbCrLf & _
            "      Versiune AS V INNER JOIN" & vbCrLf & _
            "      PretUtilaj AS PU ON V.PrefixPretRef = PU.IndexPretReferinta ON U.codUtilaj = PU.codUtilaj"

        ' The machinery branch has no group codes; its fuel consumption comes from
        ' Utilaj.ConsumCarburant and its TipUtilaj from Utilaj.Tip.
        sTmp = _
                    "   SELECT L_U_PU.codBazaPret, U.codUtilaj + 3e8 AS codResursa, U.codUtilaj AS codSursa, 3 AS Tip, U.codEx AS Simbol, U.Denumire, U.UM, 0 AS Greutate, 0 AS codGrup1, " & vbCrLf & _
            "      '' AS DenumireGrup1, 0 AS codGrup2, '' AS DenumireGrup2, U.Pret449, U.ConsumCarburant, U.Tip AS TipUtilaj, '' AS SimbolOferta, " & vbCrLf & _
            "      '' AS DenumireOferta, '' AS UMOferta, 0 AS codGrup1Oferta, '' AS DenumireGrup1Oferta, 0 AS codGrup2Oferta, '' AS DenumireGrup2Oferta, PU.Pret, " & vbCrLf & _
            "      PU.Moneda, PU.Data AS DataPret, 0 AS codPartener, '' AS DenumirePartener, " & Optim.DataInString(Today()) & " AS DataSetarePret, L_U_PU.SursaPret, " & vbCrLf & _
            "       L_U_PU.IndexPretReferinta, L_U_PU.codPretUtilaj AS codPretSursa " & vbCrLf & _
            "   FROM  dbo.Utilaj AS U INNER JOIN" & vbCrLf & _
            "       (" & sSubqUtilaj & ") AS L_U_PU ON " & vbCrLf & _
            "      U.codUtilaj = L_U_PU.codUtilaj INNER JOIN" & vbCrLf & _
            "      dbo.PretUtilaj AS PU ON L_U_PU.codPretUtilaj = PU.codPretUtilaj"
        s &= vbCrLf & "UNION ALL" & vbCrLf & sTmp

        ' Transport uses Link_BazaPret_Transport prices with the same fallback to reference
        ' PretTransport rows selected through Versiune.
        Dim sSubqTransport As String = "   SELECT L_BP_T.codBazaPret, T.codTransport, CASE WHEN L_BP_T.codPretTransport IS NULL THEN PT.codPretTransport ELSE L_BP_T.codPretTransport END AS codPretTransport, " & vbCrLf & _
            "       CASE WHEN L_BP_T.codPretTransport IS NULL THEN '" & utilListePreturi.sp_NouImportat.ToString & "' ELSE '" & utilListePreturi.sp_PretOferta.ToString & "' END AS SursaPret, " & vbCrLf & _
            "       PT.IndexPretReferinta " & vbCrLf & _
            "   FROM  Versiune AS V INNER JOIN" & vbCrLf & _
            "       PretTransport AS PT ON V.PrefixPretRef = PT.IndexPretReferinta RIGHT OUTER JOIN" & vbCrLf & _
            "       Transport AS T ON PT.codTransport = T.codTransport LEFT OUTER JOIN" & vbCrLf & _
            "       (" & vbCrLf & _
            "           SELECT codBazaPret, codPretTransport, codTransport" & vbCrLf & _
            "           FROM  Link_BazaPret_Transport" & vbCrLf & _
            "       ) AS L_BP_T ON T.codTransport = L_BP_T.codTransport"

        ' The transport branch has no groups, partner or offer data; only the price columns come
        ' from PretTransport.
        sTmp = _
            "   SELECT L_T_PT.codBazaPret, T.codTransport + 4e8 AS codResursa, T.codTransport AS codSursa, 4 AS Tip, T.codEx AS Simbol, T.Denumire, T.UM, 0 AS Greutate, 0 AS codGrup1, " & vbCrLf & _
            "      '' AS DenumireGrup1, 0 AS codGrup2, '' AS DenumireGrup2, T.Pret449, 0 AS codGrup1Oferta, '' AS TipUtilaj, '' AS SimbolOferta, '' AS DenumireOferta, " & vbCrLf & _
            "      '' AS UMOferta, 0 AS codGrup2Oferta, '' AS DenumireGrup1Oferta, 0 AS codPartener, '' AS DenumireGrup2Oferta, PT.Pret, PT.Moneda, " & vbCrLf & _
            "      PT.Data AS DataPret, 0 AS codPartener, '' AS DenumirePartener, " & Optim.DataInString(Today()) & " AS DataSetarePret, L_T_PT.SursaPret, " & vbCrLf & _
            "       L_T_PT.IndexPretReferinta, L_T_PT.codPretTransport AS codPretSursa " & vbCrLf & _
            "   FROM  Transport AS T INNER JOIN" & vbCrLf & _
            "      (" & sSubqTransport & ") AS L_T_PT ON " & vbCrLf & _
            "      T.codTransport = L_T_PT.codTransport INNER JOIN" & vbCrLf & _
            "      PretTransport AS PT ON L_T_PT.codPretTransport = PT.codPretTransport"
        s &= vbCrLf & "UNION ALL" & vbCrLf & sTmp

        'ListaResurse
        sTmp = "   SELECT NULL AS codBazaPret, LR.codListaResurse + 5e8 AS codResursa, LR.codListaResurse AS codSursa, 5 AS Tip, " & vbCrLf & _
               "      LR.codEx AS Simbol, LR.Denumire, LR.UM, 0 AS Greutate, " & vbCrLf & _
               "      0 AS codGrup1, '' AS DenumireGrup1, " & vbCrLf & _
               "      0 AS codGrup2, '' AS DenumireGrup2, " & vbCrLf & _
               "      0 AS Pret449, 0 AS ConsumCarburant, '' AS TipUtilaj, " & vbCrLf & _
               "      '' AS SimbolOferta, '' AS DenumireOferta, '' AS UMOferta, " & vbCrLf & _
               "      0 AS codGrup1Oferta, '' AS DenumireGrup1Oferta, 0 AS codGrup2Oferta, '' AS DenumireGrup2Oferta, " & vbCrLf & _
               "      0, '', NULL AS DataPret, 0 AS codPartener, '' AS DenumirePartener, " & vbCrLf & _
               "      " & Optim.DataInString(Today()) & " AS DataSetarePret, 'NONE' AS SursaPret, 0 AS IndexPretReferinta, 0 AS codPretSursa " & vbCrLf & _
               "   FROM ListaResurse AS LR"
        ' The ListaResurse branch always has a NULL codBazaPret, no price, a NULL DataPret and
        ' SursaPret 'NONE'; its two unnamed columns take their names from the first branch.
        s &= vbCrLf & "UNION ALL" & vbCrLf & sTmp

        getSqlsUnionResurse = s
    End Function

    Private Sub sesiunea_000_0052____000_0053_Dalrovio_ImportBazeDePretLaDeviz()
        Dim s As String
        ' ResursaDecont gets the same codBazaPret column that session 0051 added to Resursa;
        ' existing rows receive NULL.
        s = "ALTER TABLE ResursaDecont ADD codBazaPret INTEGER"
        _NrLiniiAfectate = executeNonQuery(s)
    End Sub

    ''' <summary>
    ''' The body is empty, so this session issues no SQL.
    ''' </summary>
    Private Sub sesiunea_000_0053____000_0054_Melrerix_CreareIstoricCautare()
    End Sub

End Class
