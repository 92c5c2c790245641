' Installs twenty SQL Server stored procedures that read and maintain price bases. A base
' (BazaPret) ties labour, material, equipment and transport items to one chosen price each through
' its Link_BazaPret_* tables. A single method builds each procedure's text in the string c and
' sends it through executeNonQuery, always as an existence-checked DROP followed by a separate
' CREATE for the same name. The procedures list a base and its tree, unlink a resource, and
' repoint links at the latest, the highest or a given price, creating price and offer rows when
' needed. Others add and clone bases and list the latest offer prices. The only class state
' written here is _NrLiniiAfectate, which every call overwrites.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Utilitare
Imports DevizGeneral

Partial Public Class updateDBClient
    ''' <summary>
    ''' Installs every price-base procedure. Each one is first dropped if it already exists (type P
    ''' or PC) and then created, so running this again replaces the definitions instead of failing
    ''' on the existing name. CREATE PROCEDURE must be the first statement in its batch, which is
    ''' why each DROP and each CREATE goes through its own executeNonQuery call.
    ''' </summary>
    Private Sub sesiunea_000_0009____000_0010_Galrilor_SProcsoperatiiBazaPret()
        ' c holds one batch at a time, and every assignment replaces the whole text, so nothing
        ' from the previous DROP or CREATE leaks into the next batch. When the method returns,
        ' _NrLiniiAfectate keeps only the value returned for the last batch sent, the CREATE of
        ' getOferteMaterialPartener.
        Dim c As String

        ' Drop-if-exists step, so that the CREATE below can run on a database where the procedure
        ' is already installed.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getContinutBazePret]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[getContinutBazePret] "
        ' The drop runs as its own batch, before the CREATE.
        _NrLiniiAfectate = executeNonQuery(c)

        ' Lists every resource of one base together with the price its link points to, tagged by
        ' Tip as Utilaj, Transport, Manopera or Material. The column names come from the first
        ' SELECT, which is why the Transport branch can leave PT.Data without an alias. Each
        ' branch groups by all of its output columns, and UNION removes duplicate rows across all
        ' four branches, so identical rows appear once. The HAVING filter tests a grouped column
        ' and selects the same rows a WHERE would. All joins are inner joins, so a link whose
        ' price code matches no price row, or whose resource is missing, is not listed. In the
        ' Material branch, the material is reached through the link's codMaterial, not through the
        ' offer that the price belongs to.
        c = "CREATE PROCEDURE [dbo].[getContinutBazePret]  " & vbCrLf & _
                vbTab & "@codBazaPret int " & vbCrLf & _
                "AS  " & vbCrLf & _
                "BEGIN  " & vbCrLf & _
                vbTab & "  " & vbCrLf & _
                vbTab & "SET NOCOUNT ON;  " & vbCrLf & _
                "  " & vbCrLf & _
                "    SELECT BP.codBazaPret AS CodBaza, U.codUtilaj AS CodResursa, U.codEx AS Cod, 'Utilaj' AS Tip,  " & vbCrLf & _
                vbTab & vbTab & "U.Denumire AS Denumire, PU.Pret AS Pret, PU.Data AS Data, PU.Moneda AS Moneda, U.UM AS UM  " & vbCrLf & _
                vbTab & "FROM BazaPret BP INNER JOIN Link_BazaPret_Utilaj LBPU ON BP.codBazaPret = LBPU.codBazaPret  " & vbCrLf & _
                vbTab & vbTab & "INNER JOIN PretUtilaj PU ON LBPU.codPretUtilaj = PU.codPretUtilaj INNER JOIN  " & vbCrLf & _
                vbTab & vbTab & "Utilaj U ON PU.codUtilaj = U.codUtilaj  " & vbCrLf & _
                vbTab & "GROUP BY BP.codBazaPret, U.Denumire, U.codUtilaj, U.codEx, PU.Pret, PU.Data, PU.Moneda, U.UM  " & vbCrLf & _
                vbTab & "HAVING BP.codBazaPret = @codBazaPret " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "UNION  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "SELECT BP.codBazaPret AS CodBaza, T.codTransport AS CodResursa, T.codEx AS Cod, 'Transport' AS Tip,   " & vbCrLf & _
                vbTab & vbTab & "T.Denumire AS Denumire," & vbTab & "PT.Pret AS Pret, PT.Data, PT.Moneda AS Moneda, T.UM AS UM  " & vbCrLf & _
                vbTab & "FROM BazaPret BP INNER JOIN Link_BazaPret_Transport LBPT ON BP.codBazaPret = LBPT.codBazaPret  " & vbCrLf & _
                vbTab & vbTab & "INNER JOIN PretTransport PT ON LBPT.codPretTransport = PT.codPretTransport INNER JOIN  " & vbCrLf & _
                vbTab & vbTab & "Transport T ON PT.codTransport = T.codTransport  " & vbCrLf & _
                vbTab & "GROUP BY BP.codBazaPret, T.codTransport, T.codEx, T.Denumire, PT.Pret, PT.Data, PT.Moneda, T.UM  " & vbCrLf & _
                vbTab & "HAVING BP.codBazaPret = @codBazaPret " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "UNION  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "SELECT BP.codBazaPret AS CodBaza, M.codManopera AS CodResursa, M.codEx AS Cod, 'Manopera' AS Tip,   " & vbCrLf & _
                vbTab & vbTab & "M.Denumire AS Denumire," & vbTab & "PM.Pret AS Pret, PM.Data AS Data, PM.Moneda AS Moneda, M.UM AS UM  " & vbCrLf & _
                vbTab & "FROM BazaPret BP INNER JOIN Link_BazaPret_Manopera LBPM ON BP.codBazaPret = LBPM.codBazaPret  " & vbCrLf & _
                vbTab & vbTab & "INNER JOIN PretManopera PM ON LBPM.codPretManopera = PM.codPretManopera INNER JOIN  " & vbCrLf & _
                vbTab & vbTab & "Manopera M ON PM.codManopera = M.codManopera  " & vbCrLf & _
                vbTab & "GROUP BY BP.codBazaPret, M.codManopera, M.codEx, M.Denumire, PM.Pret, PM.Data, PM.Moneda, M.UM  " & vbCrLf & _
                vbTab & "HAVING BP.codBazaPret = @codBazaPret " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "UNION  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "SELECT BP.codBazaPret AS CodBaza, MT.codMaterial AS CodResursa, MT.codEx AS Cod, 'Material' AS Tip,   " & vbCrLf & _
                vbTab & vbTab & "MT.Denumire AS Denumire, PMO.Pret AS Pret, PMO.Data AS Data, PMO.Moneda AS Moneda, MT.UM AS UM  " & vbCrLf & _
                vbTab & "FROM BazaPret BP INNER JOIN Link_BazaPret_Material LBPM ON BP.codBazaPret = LBPM.codBazaPret  " & vbCrLf & _
                vbTab & vbTab & "INNER JOIN PretMaterialOferta PMO ON LBPM.codPretMaterialOferta = PMO.codPretMaterialOferta   " & vbCrLf & _
                vbTab & vbTab & "INNER JOIN MaterialTehnologic MT ON LBPM.codMaterial = MT.codMaterial  " & vbCrLf & _
                vbTab & "GROUP BY BP.codBazaPret, MT.codMaterial, Mt.codEx, MT.Denumire, PMO.Pret, PMO.Data, PMO.Moneda, MT.UM  " & vbCrLf & _
                vbTab & "HAVING BP.codBazaPret = @codBazaPret " & vbCrLf & _
                "END  "
        ' Run separately because CREATE PROCEDURE has to be alone in its batch.
        _NrLiniiAfectate = executeNonQuery(c)

        ' The existence test resolves the schema-qualified name [dbo].[getDSTreeBazePret] through
        ' OBJECT_ID, so only the dbo procedure is dropped and a same-named object in another
        ' schema is left alone. None of the procedures installed here executes another one, so the
        ' DROP/CREATE pairs could be reordered as long as each DROP stays in front of its own
        ' CREATE.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getDSTreeBazePret]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[getDSTreeBazePret] "
        ' Type PC in the test is a CLR procedure. A procedure of this name is therefore removed
        ' whether it was written in T-SQL or loaded from an assembly, which leaves the name free
        ' for the T-SQL CREATE that follows.
        _NrLiniiAfectate = executeNonQuery(c)

        ' Builds the rows for the price-base tree in a temporary table and returns them as a
        ' single result set. The INSERTs give no column list, so every VALUES tuple must keep the
        ' 12-column order declared here. CodNod is the primary key, so two nodes with the same id
        ' would make an insert fail. Node ids are kept apart by offsets. The root is 100000000,
        ' with parent 0. A base is codBazaPret + 200000000. Each of its four groups is
        ' codBazaPret*10 + n + 300000000, where n is 1 for Materiale, 2 for Manopera, 3 for Utilaj
        ' and 4 for Transport. For example, base 7 gives node 200000007 and groups 300000071 to
        ' 300000074. The highest code the allocating procedures hand out, 99999999, gives
        ' 1299999994 for its Transport group, which still fits in int. TipNod is 0 for the root, 1
        ' for a base, and 11 to 14 for the groups. Bases are read in Denumire order. With no
        ' bases, only the root row is returned.
        c = "CREATE PROCEDURE [dbo].[getDSTreeBazePret]  " & vbCrLf & _
                "AS  " & vbCrLf & _
                "BEGIN  " & vbCrLf & _
                vbTab & "SET NOCOUNT ON;  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "CREATE TABLE #DSTree (  " & vbCrLf & _
                vbTab & vbTab & "CodNod int primary key ,  " & vbCrLf & _
                vbTab & vbTab & "CodParinte int,  " & vbCrLf & _
                vbTab & vbTab & "Denumire varchar(255),  " & vbCrLf & _
                vbTab & vbTab & "ToolTip varchar(255),  " & vbCrLf & _
                vbTab & vbTab & "CuloareFont varchar(255),  " & vbCrLf & _
                vbTab & vbTab & "ImageIndex int,  " & vbCrLf & _
                vbTab & vbTab & "SelectedImageIndex int,  " & vbCrLf & _
                vbTab & vbTab & "Expanded int,  " & vbCrLf & _
                vbTab & vbTab & "Simbol int,  " & vbCrLf & _
                vbTab & vbTab & "SimbolAlfa varchar(255),  " & vbCrLf & _
                vbTab & vbTab & "IsFolder int,  " & vbCrLf & _
                vbTab & vbTab & "TipNod int)  " & vbCrLf & _
                vbTab & "  " & vbCrLf & _
                vbTab & "DECLARE @IndexColectie int  " & vbCrLf & _
                vbTab & "DECLARE @IndexBaza int  " & vbCrLf & _
                vbTab & "DECLARE @IndexComp int  " & vbCrLf & _
                vbTab & "DECLARE @CodNodMaterial int  " & vbCrLf & _
                vbTab & "DECLARE @CodNodManopera int  " & vbCrLf & _
                vbTab & "DECLARE @CodNodTransport int  " & vbCrLf & _
                vbTab & "DECLARE @CodNodUtilaj int  " & vbCrLf & _
                vbTab & "  " & vbCrLf & _
                vbTab & "SET @IndexColectie = 100000000  " & vbCrLf & _
                vbTab & "SET @IndexBaza = 200000000  " & vbCrLf & _
                vbTab & "SET @IndexComp = 300000000  " & vbCrLf & _
                vbTab & "SET @CodNodMaterial = 1  " & vbCrLf & _
                vbTab & "SET @CodNodManopera = 2  " & vbCrLf & _
                vbTab & "SET @CodNodUtilaj = 3  " & vbCrLf & _
                vbTab & "SET @CodNodTransport = 4 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "DECLARE @TipNodMateriale int  " & vbCrLf & _
                vbTab & "DECLARE @TipNodManopera int  " & vbCrLf & _
                vbTab & "DECLARE @TipNodUtilaj int  " & vbCrLf & _
                vbTab & "DECLARE @TipNodTransport int  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "SET @TipNodMateriale = 11  " & vbCrLf & _
                vbTab & "SET @TipNodManopera = 12  " & vbCrLf & _
                vbTab & "SET @TipNodUtilaj = 13  " & vbCrLf & _
                vbTab & "SET @TipNodTransport = 14  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "INSERT INTO #DSTree  " & vbCrLf & _
                vbTab & vbTab & "VALUES  " & vbCrLf & _
                vbTab & vbTab & vbTab & "(@IndexColectie, 0, 'Baze de pret', 'Baze de pret', 'Black', -1, -1, -1, 0, ' ', -1,  " & vbCrLf & _
                vbTab & vbTab & vbTab & "0)  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "DECLARE cursor_bazepret CURSOR LOCAL FORWARD_ONLY READ_ONLY FOR  " & vbCrLf & _
                vbTab & vbTab & "SELECT codBazaPret, Denumire FROM BazaPret ORDER BY Denumire  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "DECLARE @CodBaza int  " & vbCrLf & _
                vbTab & "DECLARE @DenumireBaza varchar(255)  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & "OPEN cursor_bazepret  " & vbCrLf & _
                vbTab & "FETCH NEXT FROM cursor_bazepret" & vbTab & "INTO @CodBaza, @DenumireBaza  " & vbCrLf & _
                vbTab & "  " & vbCrLf & _
                vbTab & "WHILE @@FETCH_STATUS = 0  " & vbCrLf & _
                vbTab & "BEGIN  " & vbCrLf & _
                vbTab & vbTab & "  " & vbCrLf & _
                vbTab & vbTab & "INSERT INTO #DSTree  " & vbCrLf & _
                vbTab & vbTab & vbTab & "VALUES  " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "(@CodBaza + @IndexBaza, @IndexColectie, @DenumireBaza, @DenumireBaza,  " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "'Black', -1, -1, 0, 0, ' ', -1, 1)  " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "INSERT INTO #DSTree  " & vbCrLf & _
                vbTab & vbTab & "VALUES  " & vbCrLf & _
                vbTab & vbTab & vbTab & "(@CodBaza*10 + @CodNodMaterial + @IndexComp, @CodBaza + @IndexBaza,  " & vbCrLf & _
                vbTab & vbTab & vbTab & "'Materiale', 'Materiale', 'Black', -1, -1, 0, 0, ' ', -1,   " & vbCrLf & _
                vbTab & vbTab & vbTab & "@TipNodMateriale)  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "INSERT INTO #DSTree  " & vbCrLf & _
                vbTab & vbTab & "VALUES  " & vbCrLf & _
                vbTab & vbTab & vbTab & "(@CodBaza*10 + @CodNodManopera + @IndexComp, @CodBaza + @IndexBaza,  " & vbCrLf & _
                vbTab & vbTab & vbTab & "'Manopera', 'Manopera', 'Black', -1, -1, 0, 0, ' ', -1,   " & vbCrLf & _
                vbTab & vbTab & vbTab & "@TipNodManopera)  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "INSERT INTO #DSTree  " & vbCrLf & _
                vbTab & vbTab & "VALUES  " & vbCrLf & _
                vbTab & vbTab & vbTab & "(@CodBaza*10 + @CodNodUtilaj + @IndexComp, @CodBaza + @IndexBaza,  " & vbCrLf & _
                vbTab & vbTab & vbTab & "'Utilaj', 'Utilaj', 'Black', -1, -1, 0, 0, ' ', -1,   " & vbCrLf & _
                vbTab & vbTab & vbTab & "@TipNodUtilaj)  " & vbCrLf & _
                "  " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "INSERT INTO #DSTree  " & vbCrLf & _
                vbTab & vbTab & "VALUES  " & vbCrLf & _
                vbTab & vbTab & vbTab & "(@CodBaza*10 + @CodNodTransport + @IndexComp, @CodBaza + @IndexBaza,  " & vbCrLf & _
                vbTab & vbTab & vbTab & "'Transport', 'Transport', 'Black', -1, -1, 0, 0, ' ', -1,   " & vbCrLf & _
                vbTab & vbTab & vbTab & "@TipNodTransport)  " & vbCrLf & _
                "--  " & vbCrLf & _
                vbTab & vbTab & "FETCH NEXT FROM cursor_bazepret INTO @CodBaza, @DenumireBaza  " & vbCrLf & _
                vbTab & "END  " & vbCrLf & _
                vbTab & "  " & vbCrLf & _
                vbTab & "SELECT * FROM #DSTree  " & vbCrLf & _
                vbTab & "  " & vbCrLf & _
                "END  "
        ' Installs getDSTreeBazePret. Each base adds five rows, so N bases give 1 + 5N rows, and
        ' three bases return 16. For base 50000001 the node is 250000001, and its groups are
        ' 50000001*10 + n + 300000000, that is 800000011 for Materiale up to 800000014 for
        ' Transport, each with CodParinte 250000001. #DSTree is a local temporary table and
        ' cursor_bazepret is LOCAL, so both are released when the procedure returns and a second
        ' call on the same connection starts fresh. The final SELECT has no ORDER BY, so the query
        ' itself does not fix the order of the returned rows.
        _NrLiniiAfectate = executeNonQuery(c)

        ' stergeResursaBazaPret, replaced next, is the only procedure here that deletes table
        ' rows. The others only read, insert or update.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[stergeResursaBazaPret]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[stergeResursaBazaPret] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Removes one resource from a base by deleting only its link row. The resource itself and
        ' its price rows stay in place. The type is matched in lower case, so 'Material' and
        ' 'MATERIAL' both work. Any type other than the four listed deletes nothing.
        c = "CREATE PROCEDURE [dbo].[stergeResursaBazaPret] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                "    @codResursa int, " & vbCrLf & _
                vbTab & "@tipResursa varchar(255) " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "IF LOWER(@tipResursa) = 'material'  " & vbCrLf & _
                vbTab & vbTab & "DELETE FROM Link_BazaPret_Material  " & vbCrLf & _
                vbTab & vbTab & "WHERE codMaterial = @codResursa AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & "IF LOWER(@tipResursa) = 'manopera'  " & vbCrLf & _
                vbTab & vbTab & vbTab & "DELETE FROM Link_BazaPret_Manopera  " & vbCrLf & _
                vbTab & vbTab & vbTab & "WHERE codManopera = @codResursa AND codBazaPret = @codBazaPret" & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & vbTab & "IF LOWER(@tipResursa) = 'utilaj' " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "DELETE FROM Link_BazaPret_Utilaj  " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "WHERE codUtilaj = @codResursa AND codBazaPret = @codBazaPret" & vbTab & " " & vbTab & " " & vbTab & " " & vbCrLf & _
                vbTab & vbTab & vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "IF LOWER(@tipResursa) = 'transport' " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & "DELETE FROM Link_BazaPret_Transport " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codTransport = @codResursa AND codBazaPret = @codBazaPret " & vbCrLf & _
                "END "
        ' Installs stergeResursaBazaPret. Both codBazaPret and the resource code are in every
        ' WHERE, so a resource linked to several bases is unlinked from @codBazaPret only. A NULL
        ' @tipResursa makes every LOWER comparison unknown, so the whole IF/ELSE chain falls
        ' through and nothing is deleted. There is no SET NOCOUNT ON, so the row count of the
        ' DELETE that ran is reported to the caller, and it is 0 when the pair was not linked.
        _NrLiniiAfectate = executeNonQuery(c)


        ' pretGrupaManopera and pretIdenticToataManopera, installed next, are the only procedures
        ' here that reprice many base links in one call. Every other price procedure handles a
        ' single item.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretGrupaManopera]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretGrupaManopera] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' For every labour item linked to @codBazaPret whose Denumire starts with @CuvantGrupa,
        ' points its link at a price of @Pret in @Moneda. A PretManopera row of that item with
        ' equal Pret and the same Moneda, compared in lower case, is reused. Otherwise a new row
        ' gets the next code above the largest one strictly between 50000000 and 100000000, or
        ' 50000001, and is dated on the first free calendar day from today. LIKE treats % and _
        ' inside @CuvantGrupa as wildcards, and an empty @CuvantGrupa becomes '%', matching every
        ' non-null name. The inner join to Manopera skips links whose item row is missing.
        c = "CREATE PROCEDURE [dbo].[pretGrupaManopera] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@Pret FLOAT, " & vbCrLf & _
                vbTab & "@Moneda varchar(255), " & vbCrLf & _
                vbTab & "@CuvantGrupa varchar(255) " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & "DECLARE cursor_manopera CURSOR LOCAL FAST_FORWARD FOR " & vbCrLf & _
                vbTab & vbTab & "SELECT Manopera.codManopera FROM Manopera INNER JOIN Link_BazaPret_Manopera ON  " & vbCrLf & _
                vbTab & vbTab & vbTab & "Manopera.codManopera = Link_BazaPret_Manopera.codManopera  " & vbCrLf & _
                vbTab & vbTab & "WHERE Link_BazaPret_Manopera.codBazaPret = @codBazaPret AND Denumire LIKE @CuvantGrupa+'%' " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "OPEN cursor_manopera " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codManopera int " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "FETCH NEXT FROM cursor_manopera " & vbCrLf & _
                vbTab & "INTO @codManopera " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
                vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "DECLARE @codPretManopera int " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                "       SET @codPretManopera = NULL " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "SELECT @codPretManopera = codPretManopera FROM PretManopera  " & vbCrLf & _
                vbTab & vbTab & "WHERE Pret = @Pret AND codManopera = @codManopera AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & vbTab & "IF @codPretManopera IS NULL " & vbCrLf & _
                vbTab & vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & vbTab & "SELECT @codPretManopera = MAX(codPretManopera) FROM PretManopera " & vbCrLf & _
                vbTab & vbTab & vbTab & "WHERE codPretManopera > 50000000 AND codPretManopera < 100000000 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & vbTab & "IF @codPretManopera IS NULL " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "SET @codPretManopera = 50000001 " & vbCrLf & _
                vbTab & vbTab & vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "SET @codPretManopera = @codPretManopera + 1 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & vbTab & "DECLARE @Data DateTime " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @Data = GETDATE() " & vbCrLf & _
                vbTab & vbTab & vbTab & "WHILE EXISTS(SELECT Data FROM PretManopera WHERE codManopera = @codManopera AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
                vbTab & vbTab & vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
                vbTab & vbTab & vbTab & "END " & vbCrLf & _
                vbTab & vbTab & vbTab & "INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret) " & vbCrLf & _
                vbTab & vbTab & vbTab & "VALUES( @codManopera, @codPretManopera, CONVERT(DateTime,@Data,104) , @Moneda, @Pret) " & vbCrLf & _
                vbTab & vbTab & "END " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "UPDATE Link_BazaPret_Manopera SET codPretManopera = @codPretManopera, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & vbTab & "WHERE codManopera = @codManopera AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & vbTab & "FETCH NEXT FROM cursor_manopera " & vbCrLf & _
                vbTab & vbTab & "INTO @codManopera " & vbCrLf & _
                vbTab & "END " & vbCrLf & _
                "END "
        ' Installs pretGrupaManopera. The range maximum is read again on every pass, so items
        ' given new rows in one call get consecutive codes: with 50000010 as the largest code, the
        ' first new row is 50000011 and the next 50000012. The date loop moves one day at a time
        ' while any price of that item falls on the same calendar day, so prices dated today and
        ' tomorrow give a new row dated the day after tomorrow, at the current time of day.
        ' Resetting @codPretManopera to NULL at the top of each pass keeps one item's price code
        ' out of the next item's lookup.
        _NrLiniiAfectate = executeNonQuery(c)


        ' As with every drop here, this one does nothing when the procedure is absent, because the
        ' IF EXISTS test is false and the DROP is skipped.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretIdenticToataManopera]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretIdenticToataManopera] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Same steps as pretGrupaManopera, but for every labour item linked to the base, with no
        ' name filter. The SET @codPretManopera = NULL inside the loop matters for the same
        ' reason: DECLARE does not reset a variable on later passes. Without that SET, an item
        ' with no matching price would be linked to the previous item's price code.
        c = "CREATE PROCEDURE [dbo].[pretIdenticToataManopera] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@Pret FLOAT, " & vbCrLf & _
                vbTab & "@Moneda varchar(255) " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & "DECLARE cursor_manopera CURSOR LOCAL FAST_FORWARD FOR " & vbCrLf & _
                vbTab & vbTab & "SELECT codManopera FROM Link_BazaPret_Manopera  " & vbCrLf & _
                vbTab & vbTab & "WHERE Link_BazaPret_Manopera.codBazaPret = @codBazaPret  " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "OPEN cursor_manopera " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codManopera int " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "FETCH NEXT FROM cursor_manopera " & vbCrLf & _
                vbTab & "INTO @codManopera " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "WHILE @@FETCH_STATUS = 0 " & vbCrLf & _
                vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "DECLARE @codPretManopera int " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "SET @codPretManopera = NULL " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "SELECT @codPretManopera = codPretManopera FROM PretManopera  " & vbCrLf & _
                vbTab & vbTab & "WHERE Pret = @Pret AND codManopera = @codManopera AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & vbTab & "IF @codPretManopera IS NULL " & vbCrLf & _
                vbTab & vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & vbTab & "SELECT @codPretManopera = MAX(codPretManopera) FROM PretManopera " & vbCrLf & _
                vbTab & vbTab & vbTab & "WHERE codPretManopera > 50000000 AND codPretManopera < 100000000 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & vbTab & "IF @codPretManopera IS NULL " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "SET @codPretManopera = 50000001 " & vbCrLf & _
                vbTab & vbTab & vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "SET @codPretManopera = @codPretManopera + 1 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & vbTab & "DECLARE @Data DateTime " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @Data = GETDATE() " & vbCrLf & _
                vbTab & vbTab & vbTab & "WHILE EXISTS(SELECT Data FROM PretManopera WHERE codManopera = @codManopera AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
                vbTab & vbTab & vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
                vbTab & vbTab & vbTab & "END " & vbCrLf & _
                vbTab & vbTab & vbTab & "INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret) " & vbCrLf & _
                vbTab & vbTab & vbTab & "VALUES( @codManopera, @codPretManopera, CONVERT(DateTime,@Data,104) , @Moneda, @Pret) " & vbCrLf & _
                vbTab & vbTab & "END " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "UPDATE Link_BazaPret_Manopera SET codPretManopera = @codPretManopera, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & vbTab & "WHERE codManopera = @codManopera AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & vbTab & "FETCH NEXT FROM cursor_manopera " & vbCrLf & _
                vbTab & vbTab & "INTO @codManopera " & vbCrLf & _
                vbTab & "END " & vbCrLf & _
                "END "
        ' Installs pretIdenticToataManopera. Its cursor reads Link_BazaPret_Manopera alone, so
        ' unlike pretGrupaManopera it also visits links whose Manopera row is missing. Lookups
        ' search only the current item's own prices, so two items given the same value each get
        ' their own PretManopera row. If one item is linked to the base twice, the second pass
        ' finds the row with equal Pret and Moneda that the first pass linked, and reuses it. A
        ' base with no labour links leaves every table unchanged.
        _NrLiniiAfectate = executeNonQuery(c)

        ' The next four DROP/CREATE pairs install the pretulActual*BP procedures, which each
        ' repoint a single base link at its item's latest-dated price.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulActualManoperaBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulActualManoperaBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Points the base link of one labour item at its price with the latest Data. Data is
        ' compared with its time of day. If the item has no prices, @codPretManopera stays NULL
        ' and the link is cleared to NULL. DataSetarePret is always set to the moment of the call.
        c = "CREATE PROCEDURE [dbo].[pretulActualManoperaBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codManopera int " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretManopera int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretManopera = codPretManopera FROM PretManopera  " & vbCrLf & _
                vbTab & "WHERE codManopera = @codManopera AND Data = ( " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT MAX(Data) " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretManopera WHERE codManopera = @codManopera) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Manopera SET codPretManopera = @codPretManopera, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codManopera = @codManopera AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulActualManoperaBP. Because Data keeps its time, two prices on the same day
        ' at 10:00 and at 15:00 are not tied, and the 15:00 row wins. When two rows share the
        ' exact latest Data, the SELECT assignment keeps one of them with no defined choice. If
        ' the item is not linked to @codBazaPret, the UPDATE touches no row and no error is
        ' raised. A price reused by pretulMeuManoperaBP keeps its old Data, so it need not be the
        ' one this procedure picks later.
        _NrLiniiAfectate = executeNonQuery(c)


        ' pretulActualMaterialBP, replaced next, is the only pretulActual variant whose candidate
        ' prices come through offers rather than from a price table keyed by the item itself.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulActualMaterialBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulActualMaterialBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Points the base link of one material at the offer price with the latest Data, searched
        ' across every offer of every partner that is linked to this material. If the material has
        ' no linked offer prices, @Data stays NULL, PMO.Data = NULL matches nothing, and the
        ' link's price code is set to NULL. When two prices share that exact date, one of them is
        ' taken with no defined choice.
        c = "CREATE PROCEDURE [dbo].[pretulActualMaterialBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codMaterial int" & vbTab & " " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretMaterialOferta int" & vbTab & " " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @Data datetime " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "SELECT @Data = MAX(Data) FROM MaterialTehnologic MT INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "Link_MaterialTehnologic_MaterialOferta LMTMO ON MT.codMaterial = LMTMO.codMaterial INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "MaterialOferta MO ON LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN PretMaterialOferta PMO " & vbCrLf & _
                vbTab & vbTab & "ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                vbTab & "WHERE MT.codMaterial = @codMaterial " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "SELECT @codPretMaterialOferta = codPretMaterialOferta FROM MaterialTehnologic MT INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "Link_MaterialTehnologic_MaterialOferta LMTMO ON MT.codMaterial = LMTMO.codMaterial INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "MaterialOferta MO ON LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN PretMaterialOferta PMO " & vbCrLf & _
                vbTab & vbTab & "ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                vbTab & "WHERE MT.codMaterial = @codMaterial AND PMO.Data = @Data " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Material SET codPretMaterialOferta = @codPretMaterialOferta, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codMaterial = @codMaterial AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulActualMaterialBP. Both queries use the same four-table join, so the
        ' chosen price always belongs to an offer linked to this material, even when an unlinked
        ' offer has a price with the same Data. The latest date is taken across all partners and
        ' currencies, and the Raport of the material-offer link plays no part. Because the join
        ' starts at MaterialTehnologic, a @codMaterial with no material row yields a NULL @Data,
        ' and the link's price code is cleared.
        _NrLiniiAfectate = executeNonQuery(c)


        ' pretulActualTransportBP and pretulActualUtilajBP, installed next, follow the labour
        ' pattern with their own price tables, PretTransport and PretUtilaj, and their own link
        ' tables.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulActualTransportBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulActualTransportBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Same rule as pretulActualManoperaBP: the latest-dated price of the transport item, or
        ' NULL when it has none.
        c = "CREATE PROCEDURE [dbo].[pretulActualTransportBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codTransport int " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretTransport int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretTransport = codPretTransport FROM PretTransport  " & vbCrLf & _
                vbTab & "WHERE codTransport = @codTransport AND Data = ( " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT MAX(Data) " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretTransport WHERE codTransport = @codTransport) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Transport SET codPretTransport = @codPretTransport, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codTransport = @codTransport AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulActualTransportBP. The subquery and the outer query filter on the same
        ' codTransport, so the MAX(Data) found always belongs to one of the rows the outer query
        ' scans. A transport item not linked to @codBazaPret leaves Link_BazaPret_Transport
        ' unchanged, since the UPDATE matches no row.
        _NrLiniiAfectate = executeNonQuery(c)

        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulActualUtilajBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulActualUtilajBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Same rule as pretulActualManoperaBP: the latest-dated price of the equipment item, or
        ' NULL when it has none.
        c = "CREATE PROCEDURE [dbo].[pretulActualUtilajBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codUtilaj int " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretUtilaj int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretutilaj = codPretUtilaj FROM PretUtilaj  " & vbCrLf & _
                vbTab & "WHERE codUtilaj = @codUtilaj AND Data = ( " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT MAX(Data) " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretUtilaj WHERE codUtilaj = @codUtilaj) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Utilaj SET codPretUtilaj = @codPretutilaj, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codUtilaj = @codUtilaj AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulActualUtilajBP. Without SET NOCOUNT ON, the caller receives only the
        ' UPDATE's row count: 1 when the equipment is linked to the base once, and 0 when it is
        ' not linked at all.
        _NrLiniiAfectate = executeNonQuery(c)


        ' The next four pairs install the pretulMaxim*BP procedures. They choose by the largest
        ' Pret instead of the latest Data and update the link in the same way.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulMaximManoperaBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulMaximManoperaBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Points the base link of one labour item at its highest Pret. The comparison ignores
        ' Moneda. With no prices, the link becomes NULL. On equal maxima, any one of the tied rows
        ' may be taken.
        c = "CREATE PROCEDURE [dbo].[pretulMaximManoperaBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codManopera int " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretManopera int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretManopera = codPretManopera FROM PretManopera  " & vbCrLf & _
                vbTab & "WHERE codManopera = @codManopera AND Pret = ( " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT MAX(Pret) " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretManopera WHERE codManopera = @codManopera) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Manopera SET codPretManopera = @codPretManopera, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codManopera = @codManopera AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulMaximManoperaBP. The subquery returns a value taken from the item's own
        ' rows, so the exact Pret = MAX(Pret) test finds at least one row whenever the item has a
        ' non-null price. Prices of 120 in one currency and 30 in another pick the 120 row. MAX
        ' skips NULL Pret values, and if every price of the item has a NULL Pret, MAX is NULL, the
        ' equality matches nothing, and the link is cleared.
        _NrLiniiAfectate = executeNonQuery(c)


        ' pretulMaximMaterialBP, replaced next, reads the maximum into a FLOAT variable before
        ' matching it, while the other maxim variants compare against a subquery.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulMaximMaterialBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                        "DROP PROCEDURE [dbo].[pretulMaximMaterialBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Points the base link of one material at the highest offer Pret among all offers linked
        ' to it. MAX compares the Pret numbers alone, whatever their Moneda. With no linked
        ' prices, the link's price code becomes NULL. When the highest value occurs more than
        ' once, any one of those rows may be taken.
        c = "CREATE PROCEDURE [dbo].[pretulMaximMaterialBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codMaterial int" & vbTab & " " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretMaterialOferta int" & vbTab & " " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @PretMax as FLOAT " & vbCrLf & _
                vbTab & "SELECT @PretMax = MAX(Pret) FROM MaterialTehnologic MT INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "Link_MaterialTehnologic_MaterialOferta LMTMO ON MT.codMaterial = LMTMO.codMaterial INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "MaterialOferta MO ON LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN PretMaterialOferta PMO " & vbCrLf & _
                vbTab & vbTab & "ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                vbTab & "WHERE MT.codMaterial = @codMaterial " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "SELECT @codPretMaterialOferta = codPretMaterialOferta FROM MaterialTehnologic MT INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "Link_MaterialTehnologic_MaterialOferta LMTMO ON MT.codMaterial = LMTMO.codMaterial INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "MaterialOferta MO ON LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN PretMaterialOferta PMO " & vbCrLf & _
                vbTab & vbTab & "ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                vbTab & "WHERE MT.codMaterial = @codMaterial AND PMO.Pret = @PretMax " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Material SET codPretMaterialOferta = @codPretMaterialOferta, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codMaterial = @codMaterial AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulMaximMaterialBP. The maximum and the matching price come from the same
        ' join, so the chosen price belongs to an offer linked to this material. When offers of
        ' two partners share the highest Pret, either row may be taken. A missing material row, or
        ' no linked prices, leaves @PretMax NULL, and the link's price code is cleared.
        _NrLiniiAfectate = executeNonQuery(c)

        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulMaximTransportBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                        "DROP PROCEDURE [dbo].[pretulMaximTransportBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Same rule as pretulMaximManoperaBP: the highest Pret of the transport item, whatever its
        ' currency.
        c = "CREATE PROCEDURE [dbo].[pretulMaximTransportBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codTransport int " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretTransport int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretTransport = codPretTransport FROM PretTransport  " & vbCrLf & _
                vbTab & "WHERE codTransport = @codTransport AND Pret = ( " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT MAX(Pret) " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretTransport WHERE codTransport = @codTransport) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Transport SET codPretTransport = @codPretTransport, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codTransport = @codTransport AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulMaximTransportBP. For a transport item with prices 40, 55 and 55, the
        ' outer query matches two rows, and the SELECT assignment keeps one of the two 55 rows. A
        ' NULL Pret row never wins, because MAX skips it and an equality with NULL is never true.
        _NrLiniiAfectate = executeNonQuery(c)

        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulMaximUtilajBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulMaximUtilajBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Same rule as pretulMaximManoperaBP: the highest Pret of the equipment item, whatever its
        ' currency.
        c = "CREATE PROCEDURE [dbo].[pretulMaximUtilajBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codUtilaj int " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretUtilaj int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretutilaj = codPretUtilaj FROM PretUtilaj  " & vbCrLf & _
                vbTab & "WHERE codUtilaj = @codUtilaj AND Pret = ( " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT MAX(Pret) " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretUtilaj WHERE codUtilaj = @codUtilaj) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Utilaj SET codPretUtilaj = @codPretutilaj, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codUtilaj = @codUtilaj AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulMaximUtilajBP. The UPDATE writes DataSetarePret = GETDATE() even when the
        ' chosen price code equals the one already linked, so a repeat call only moves that
        ' timestamp.
        _NrLiniiAfectate = executeNonQuery(c)

        ' The next four pairs install the pretulMeu*BP procedures, which link an item to a
        ' caller-given price and currency and create the price row when no equal one exists.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulMeuManoperaBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulMeuManoperaBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Points one labour item of the base at a price with the given value and currency. An
        ' existing PretManopera row with equal Pret and the same Moneda (ignoring case) is reused.
        ' Otherwise a row is created, with a new code in the range above 50000000 and below
        ' 100000000 and the first free calendar day from today as its date. @codPretManopera is
        ' declared once per call and starts as NULL, so the IS NULL test reflects only this
        ' lookup. When several rows match, the SELECT assignment keeps one of them with no defined
        ' choice.
        c = "CREATE PROCEDURE [dbo].[pretulMeuManoperaBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codManopera int, " & vbCrLf & _
                vbTab & "@Pret FLOAT, " & vbCrLf & _
                vbTab & "@Moneda varchar(255) " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretManopera int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretManopera = codPretManopera FROM PretManopera  " & vbCrLf & _
                vbTab & "WHERE Pret = @Pret AND codManopera = @codManopera AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "IF @codPretManopera IS NULL " & vbCrLf & _
                vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & "SELECT @codPretManopera = MAX(codPretManopera) FROM PretManopera " & vbCrLf & _
                vbTab & vbTab & "WHERE codPretManopera > 50000000 AND codPretManopera < 100000000 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "IF @codPretManopera IS NULL " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @codPretManopera = 50000001 " & vbCrLf & _
                vbTab & vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @codPretManopera = @codPretManopera + 1 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "DECLARE @Data DateTime " & vbCrLf & _
                vbTab & vbTab & "SET @Data = GETDATE() " & vbCrLf & _
                vbTab & vbTab & "WHILE EXISTS(SELECT Data FROM PretManopera WHERE codManopera = @codManopera AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
                vbTab & vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
                vbTab & vbTab & "END " & vbCrLf & _
                vbTab & vbTab & "INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret) " & vbCrLf & _
                vbTab & vbTab & "VALUES( @codManopera, @codPretManopera, CONVERT(DateTime,@Data,104) , @Moneda, @Pret) " & vbCrLf & _
                vbTab & "END " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Manopera SET codPretManopera = @codPretManopera, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codManopera = @codManopera AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulMeuManoperaBP. Take an item with no price of @Pret in @Moneda, a largest
        ' code in range of 50000041, and a price already dated today: a row with code 50000042,
        ' dated tomorrow at the current time, is inserted and linked. When an equal row is found,
        ' nothing is inserted and that row keeps its old Data. Pret is matched by exact equality
        ' with @Pret, so only an identical stored value is reused. @Moneda is stored as passed,
        ' keeping its case.
        _NrLiniiAfectate = executeNonQuery(c)

        ' pretulMeuMaterialBP, replaced next, is the only procedure here that can create
        ' MaterialOferta rows and material-offer links in addition to price rows.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulMeuMaterialBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulMeuMaterialBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Links a material of the base to a price from partner @codPartener. First it looks for a
        ' price of that partner's offers, linked to this material, with the same Pret and the same
        ' Moneda (ignoring case). If none is found, it looks for the partner's offer with the same
        ' Denumire and UM as the material. When no such offer exists, it creates one, whose codEx
        ' and codMaterialOferta both take the new code. Offer and price codes are each one above
        ' the largest code strictly between 50000000 and 100000000, or 50000001 when that range is
        ' empty. For example, a largest offer code of 50000041 gives 50000042. The new price is
        ' dated on the first calendar day, from today onward, on which that offer has no price
        ' yet. Its currency is stored in lower case. The material-offer link is added with Raport
        ' 1 only when it is not already there, so repeated calls do not duplicate it. If several
        ' rows match one of the lookups, the SELECT assignment keeps one of them with no defined
        ' choice.
        c = "CREATE PROCEDURE [dbo].[pretulMeuMaterialBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codMaterial int, " & vbCrLf & _
                vbTab & "@codPartener int, " & vbCrLf & _
                vbTab & "@Pret FLOAT, " & vbCrLf & _
                vbTab & "@Moneda varchar(255) " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretMaterialOferta int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretMaterialOferta = codPretMaterialOferta FROM MaterialTehnologic MT INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "Link_MaterialTehnologic_MaterialOferta LMTMO ON MT.codMaterial = LMTMO.codMaterial INNER JOIN " & vbCrLf & _
                vbTab & vbTab & "MaterialOferta MO ON LMTMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN PretMaterialOferta PMO " & vbCrLf & _
                vbTab & vbTab & "ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                vbTab & "WHERE PMO.Pret = @Pret AND MT.codMaterial = @codMaterial AND LOWER(PMO.Moneda) = LOWER(@Moneda) AND MO.codPartener = @codPartener " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "IF @codPretMaterialOferta IS NULL " & vbCrLf & _
                vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "DECLARE @Denum varchar(255), @UM varchar(255) " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "SELECT @Denum = Denumire, @UM = UM FROM MaterialTehnologic WHERE codMaterial = @codMaterial " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "DECLARE @codMatOf int " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "SELECT @codMatOf = codMaterialOferta FROM MaterialOferta  " & vbCrLf & _
                vbTab & vbTab & "WHERE codPartener = @codPartener AND Denumire = @Denum AND UM = @UM " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & "IF @codMatOf IS NULL " & vbCrLf & _
                vbTab & vbTab & "BEGIN" & vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & vbTab & "SELECT @codMatOf = MAX(codMaterialOferta) FROM MaterialOferta " & vbCrLf & _
                vbTab & vbTab & vbTab & "WHERE codMaterialOferta < 100000000 AND codMaterialOferta > 50000000 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & vbTab & "IF @codMatOf IS NULL " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "SET @codMatOf = 50000001 " & vbCrLf & _
                vbTab & vbTab & vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & "SET @codMatOf = @codMatOf + 1 " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                vbTab & vbTab & vbTab & "INSERT INTO MaterialOferta (codEx, codMaterialOferta, codPartener, Denumire, UM) " & vbCrLf & _
                vbTab & vbTab & vbTab & "VALUES (@codMatOf, @codMatOf, @codPartener, @Denum, @UM) " & vbCrLf & _
                vbTab & vbTab & "END " & vbCrLf & _
                vbTab & vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta) FROM PretMaterialOferta " & vbCrLf & _
                vbTab & vbTab & "WHERE codPretMaterialOferta > 50000000 AND codPretMaterialOferta < 100000000 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "IF @codPretMaterialOferta IS NULL " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @codPretMaterialOferta = 50000001 " & vbCrLf & _
                vbTab & vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @codPretMaterialOferta = @codPretMaterialOferta + 1 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "DECLARE @Data DateTime " & vbCrLf & _
                vbTab & vbTab & "SET @Data = GETDATE() " & vbCrLf & _
                vbTab & vbTab & "WHILE EXISTS(SELECT Data FROM PretMaterialOferta  " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codMaterialOferta = @codMatOf AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
                vbTab & vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
                vbTab & vbTab & "END " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret) " & vbCrLf & _
                vbTab & vbTab & "VALUES (@codMatOf, @codPretMaterialOferta, @Data, LOWER(@Moneda), @Pret)" & vbTab & vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "IF NOT EXISTS( SELECT codMaterialOferta FROM Link_MaterialTehnologic_MaterialOferta  " & vbCrLf & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codMaterial = @codMaterial AND codMaterialOferta = @codMatOf) " & vbCrLf & _
                vbTab & vbTab & vbTab & "INSERT INTO Link_MaterialTehnologic_MaterialOferta(codMaterial, codMaterialOferta, Raport) " & vbCrLf & _
                vbTab & vbTab & vbTab & "VALUES ( @codMaterial, @codMatOf, 1)" & vbTab & vbTab & vbTab & vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "END " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Material SET codPretMaterialOferta = @codPretMaterialOferta, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codMaterial = @codMaterial AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulMeuMaterialBP. When a matching price exists, every insert is skipped and
        ' only the base link changes. An offer found by partner, Denumire and UM is reused, but a
        ' new price row is still added to it: with 50000120 as the largest price code in range,
        ' the new price gets 50000121. The date loop looks only at prices of @codMatOf, not at the
        ' material's other offers. If @codMaterial has no MaterialTehnologic row, @Denum and @UM
        ' stay NULL, the equality lookup finds no offer, and an offer insert with NULL Denumire
        ' and UM is attempted.
        _NrLiniiAfectate = executeNonQuery(c)


        ' The transport and equipment variants that follow each take the maximum over their own
        ' price table, so codes handed out in PretTransport and PretUtilaj advance independently
        ' of each other and of PretManopera.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulMeuTransportBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulMeuTransportBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Same steps as pretulMeuManoperaBP, applied to PretTransport and Link_BazaPret_Transport.
        c = "CREATE PROCEDURE [dbo].[pretulMeuTransportBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codTransport int, " & vbCrLf & _
                vbTab & "@Pret FLOAT, " & vbCrLf & _
                vbTab & "@Moneda varchar(255) " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretTransport int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretTransport = codPretTransport FROM PretTransport  " & vbCrLf & _
                vbTab & "WHERE Pret = @Pret AND codTransport = @codTransport AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "IF @codPretTransport IS NULL " & vbCrLf & _
                vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & "SELECT @codPretTransport = MAX(codPretTransport) FROM PretTransport " & vbCrLf & _
                vbTab & vbTab & "WHERE codPretTransport > 50000000 AND codPretTransport < 100000000 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "IF @codPretTransport IS NULL " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @codPretTransport = 50000001 " & vbCrLf & _
                vbTab & vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @codPretTransport = @codPretTransport + 1 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "DECLARE @Data DateTime " & vbCrLf & _
                vbTab & vbTab & "SET @Data = GETDATE() " & vbCrLf & _
                vbTab & vbTab & "WHILE EXISTS(SELECT Data FROM PretTransport WHERE codTransport = @codTransport AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
                vbTab & vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
                vbTab & vbTab & "END " & vbCrLf & _
                vbTab & vbTab & "INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret) " & vbCrLf & _
                vbTab & vbTab & "VALUES( @codTransport, @codPretTransport, CONVERT(DateTime,@Data,104) , @Moneda, @Pret) " & vbCrLf & _
                vbTab & "END " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Transport SET codPretTransport = @codPretTransport, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codTransport = @codTransport AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulMeuTransportBP. The date loop checks only PretTransport rows of
        ' @codTransport, so another transport item's prices never push the date forward. A found
        ' price keeps its own Data and code, and only the base link and its DataSetarePret change.
        _NrLiniiAfectate = executeNonQuery(c)

        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[pretulMeuUtilajBP]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[pretulMeuUtilajBP] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Same steps as pretulMeuManoperaBP, for equipment. CONVERT with style 104 only affects
        ' conversion to or from strings. Converting a datetime to datetime keeps the value as it
        ' is, so @Data still carries the current time of day.
        c = "CREATE PROCEDURE [dbo].[pretulMeuUtilajBP] " & vbCrLf & _
                vbTab & "@codBazaPret int, " & vbCrLf & _
                vbTab & "@codUtilaj int, " & vbCrLf & _
                vbTab & "@Pret FLOAT, " & vbCrLf & _
                vbTab & "@Moneda varchar(255) " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @codPretUtilaj int" & vbTab & " " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SELECT @codPretutilaj = codPretUtilaj FROM PretUtilaj  " & vbCrLf & _
                vbTab & "WHERE Pret = @Pret AND codUtilaj = @codUtilaj AND LOWER(Moneda) = LOWER(@Moneda) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "IF @codPretutilaj IS NULL " & vbCrLf & _
                vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & "SELECT @codPretutilaj = MAX(codPretUtilaj) FROM PretUtilaj " & vbCrLf & _
                vbTab & vbTab & "WHERE codPretUtilaj > 50000000 AND codPretUtilaj < 100000000 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "IF @codPretutilaj IS NULL " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @codPretutilaj = 50000001 " & vbCrLf & _
                vbTab & vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @codPretutilaj = @codPretutilaj + 1 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & vbTab & "DECLARE @Data DateTime " & vbCrLf & _
                vbTab & vbTab & "SET @Data = CONVERT(DateTime,GETDATE(),104) " & vbCrLf & _
                vbTab & vbTab & "WHILE EXISTS(SELECT Data FROM PretUtilaj WHERE codUtilaj = @codUtilaj AND DATEDIFF(day,Data,@Data) = 0) " & vbCrLf & _
                vbTab & vbTab & "BEGIN " & vbCrLf & _
                vbTab & vbTab & vbTab & "SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
                vbTab & vbTab & "END " & vbCrLf & _
                vbTab & vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret) " & vbCrLf & _
                vbTab & vbTab & "VALUES( @codUtilaj, @codPretUtilaj, CONVERT(DateTime,@Data,104) , @Moneda, @Pret) " & vbCrLf & _
                vbTab & "END " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "UPDATE Link_BazaPret_Utilaj SET codPretUtilaj = @codPretutilaj, DataSetarePret = GETDATE()  " & vbCrLf & _
                vbTab & "WHERE codUtilaj = @codUtilaj AND codBazaPret = @codBazaPret " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                " " & vbCrLf & _
                "END "
        ' Installs pretulMeuUtilajBP. As in the other pretulMeu procedures, the lookup of an equal
        ' price is not limited by date, so an old row with the same value and currency is reused
        ' instead of a new row dated today.
        _NrLiniiAfectate = executeNonQuery(c)

        ' adaugaBazaPret and clonareBazaPret, installed next, hand out base codes by the same rule
        ' over BazaPret, so a base created by either one counts when the other picks its next
        ' code.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[adaugaBazaPret]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[adaugaBazaPret] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Adds a base with the next free code above the largest one strictly between 50000000 and
        ' 100000000. For example, a largest code of 50000007 gives 50000008, and an empty range
        ' gives 50000001. Codes outside that range are ignored when picking the next one.
        c = "CREATE PROCEDURE [dbo].[adaugaBazaPret] " & vbCrLf & _
                vbTab & "@Denumire varchar(255) " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "SET NOCOUNT ON; " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @cod int " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "SELECT @cod = MAX(codBazaPret) FROM BazaPret " & vbCrLf & _
                vbTab & "WHERE codBazaPret > 50000000 AND codBazaPret < 100000000 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "IF @cod IS NULL " & vbCrLf & _
                vbTab & vbTab & "SET @cod = 50000001 " & vbCrLf & _
                vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & "SET @cod = @cod + 1 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "INSERT INTO BazaPret (codBazaPret, Denumire) " & vbCrLf & _
                vbTab & "VALUES (@cod, @Denumire) " & vbCrLf & _
                "END "
        ' Installs adaugaBazaPret. It returns no result set and no output parameter, and SET
        ' NOCOUNT ON suppresses the insert's row-count message, so a caller that needs the new
        ' code has to read it back from BazaPret. Duplicate names are accepted, since Denumire is
        ' never checked.
        _NrLiniiAfectate = executeNonQuery(c)

        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[clonareBazaPret]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[clonareBazaPret] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Creates a new base the same way adaugaBazaPret does and copies every link of base
        ' @codBazaPretClonata into it. The copies keep the same price codes and DataSetarePret
        ' values, so both bases point at the same price rows rather than at copies of them. If the
        ' source base has no links, or does not exist, the new base is created empty. The name is
        ' not checked against existing bases.
        c = "CREATE PROCEDURE [dbo].[clonareBazaPret] " & vbCrLf & _
                vbTab & "@Denumire varchar(255), " & vbCrLf & _
                vbTab & "@codBazaPretClonata int " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN" & vbTab & " " & vbCrLf & _
                vbTab & "SET NOCOUNT ON; " & vbCrLf & _
                vbTab & " " & vbCrLf & _
                vbTab & "DECLARE @cod int " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "SELECT @cod = MAX(codBazaPret) FROM BazaPret " & vbCrLf & _
                vbTab & "WHERE codBazaPret > 50000000 AND codBazaPret < 100000000 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "IF @cod IS NULL " & vbCrLf & _
                vbTab & vbTab & "SET @cod = 50000001 " & vbCrLf & _
                vbTab & "ELSE " & vbCrLf & _
                vbTab & vbTab & "SET @cod = @cod + 1 " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "INSERT INTO BazaPret (codBazaPret, Denumire) " & vbCrLf & _
                vbTab & "VALUES (@cod, @Denumire) " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "INSERT INTO Link_BazaPret_Manopera (codBazaPret, codManopera, codPretManopera, DataSetarePret) " & vbCrLf & _
                vbTab & vbTab & "SELECT @cod, codManopera, codPretManopera, DataSetarePret  " & vbCrLf & _
                vbTab & vbTab & "FROM Link_BazaPret_Manopera  " & vbCrLf & _
                vbTab & vbTab & "WHERE codBazaPret = @codBazaPretClonata " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "INSERT INTO Link_BazaPret_Material (codBazaPret, codMaterial, codPretMaterialOferta, DataSetarePret) " & vbCrLf & _
                vbTab & vbTab & "SELECT @cod, codMaterial, codPretMaterialOferta, DataSetarePret " & vbCrLf & _
                vbTab & vbTab & "FROM Link_BazaPret_Material  " & vbCrLf & _
                vbTab & vbTab & "WHERE codBazaPret = @codBazaPretClonata " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "INSERT INTO Link_BazaPret_Utilaj (codBazaPret, codUtilaj, codPretUtilaj, DataSetarePret) " & vbCrLf & _
                vbTab & vbTab & "SELECT @cod, codUtilaj, codPretUtilaj, DataSetarePret  " & vbCrLf & _
                vbTab & vbTab & "FROM Link_BazaPret_Utilaj " & vbCrLf & _
                vbTab & vbTab & "WHERE codBazaPret = @codBazaPretClonata " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "INSERT INTO Link_BazaPret_Transport (codBazaPret, codTransport, codPretTransport, DataSetarePret) " & vbCrLf & _
                vbTab & vbTab & "SELECT @cod, codTransport, codPretTransport, DataSetarePret  " & vbCrLf & _
                vbTab & vbTab & "FROM Link_BazaPret_Transport  " & vbCrLf & _
                vbTab & vbTab & "WHERE codBazaPret = @codBazaPretClonata " & vbCrLf & _
                "     " & vbCrLf & _
                "END "
        ' Installs clonareBazaPret. With 50000009 as the largest base code and a source base
        ' holding four labour links and two material links, the new base is 50000010 and six link
        ' rows are inserted. The base row goes in before the four link copies, so every copied
        ' link refers to a base that already exists. Links whose price code is NULL are copied as
        ' NULL, and DataSetarePret is carried over rather than set to the time of the clone.
        _NrLiniiAfectate = executeNonQuery(c)

        ' getOferteMaterialPartener, replaced last, is the only procedure here that reads material
        ' offers without being given a base or a material.
        c = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[getOferteMaterialPartener]') AND type in (N'P', N'PC')) " & vbCrLf & _
                "DROP PROCEDURE [dbo].[getOferteMaterialPartener] "
        _NrLiniiAfectate = executeNonQuery(c)

        ' Takes no parameters. For each material offer, returns the price rows dated at that
        ' offer's latest Data. If two prices share that date, both are returned. Offers with
        ' CodPartener 10 are left out, and an offer with no price at all is not listed. Rows are
        ' ordered by offer code.
        c = "CREATE PROCEDURE [dbo].[getOferteMaterialPartener] " & vbCrLf & _
                vbTab & "--@CodPartener int " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                vbTab & "-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf & _
                vbTab & "-- interfering with SELECT statements. " & vbCrLf & _
                vbTab & "SET NOCOUNT ON; " & vbCrLf & _
                " " & vbCrLf & _
                vbTab & "SELECT MO.codMaterialOferta, MO.Denumire, MO.CodPartener, " & vbCrLf & _
                vbTab & vbTab & "MO.UM, PMO.Data, PMO.Pret, PMO.Moneda " & vbCrLf & _
                vbTab & "FROM MaterialOferta MO INNER JOIN  " & vbCrLf & _
                vbTab & vbTab & "PretMaterialOferta PMO ON MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                vbTab & "GROUP BY MO.codMaterialOferta, MO.Denumire, MO.CodPartener, " & vbCrLf & _
                vbTab & vbTab & "MO.UM, PMO.Data, PMO.Pret, PMO.Moneda " & vbCrLf & _
                vbTab & "HAVING  " & vbCrLf & _
                vbTab & vbTab & "PMO.Data = ( " & vbCrLf & _
                vbTab & vbTab & vbTab & "SELECT MAX(data)  " & vbCrLf & _
                vbTab & vbTab & vbTab & "FROM PretMaterialOferta  " & vbCrLf & _
                vbTab & vbTab & vbTab & "WHERE codMaterialOferta = MO.codMaterialOferta " & vbCrLf & _
                vbTab & vbTab & vbTab & ") " & vbCrLf & _
                vbTab & vbTab & "AND  " & vbCrLf & _
                vbTab & vbTab & "MO.CodPartener <> 10 " & vbCrLf & _
                vbTab & "ORDER BY MO.codMaterialOferta ASC " & vbCrLf & _
                "END "
        ' Installs getOferteMaterialPartener. This is the last batch, so its result is the value
        ' _NrLiniiAfectate keeps. Because GROUP BY covers every output column, two prices of one
        ' offer with the same Data, Pret and Moneda come back as one row. The HAVING subquery is
        ' correlated on MO.codMaterialOferta, so each offer is compared with its own latest date.
        ' An offer whose CodPartener is NULL is also left out, since NULL <> 10 is not true.
        _NrLiniiAfectate = executeNonQuery(c)

    End Sub

End Class
