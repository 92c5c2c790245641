' Installs two rounds of database schema changes by building T-SQL batches as strings and running
' each one through executeNonQuery, which stores its row count in the shared field
' _NrLiniiAfectate. The first method drops a set of stored procedures when they exist and creates
' addTipAuto. The second method creates the monthly price-indexing procedures, the procedures that
' carry euro prices over to a new prefix, addIndiceCAEN, and the scalar function
' getPrefixDataIndiceCAEN. That function turns a month into an integer "prefix" used as
' IndexPretReferinta. Because the procedures call the function, it must exist before any of them
' runs.
Imports System.Data.SqlClient
Imports DevizD.Utilitare
Partial Public Class updateDBClient

    ''' <summary>
    ''' Each DROP is wrapped in IF EXISTS on sys.objects, so running the method again after a drop
    ''' does nothing for that name instead of failing. The CREATE of addTipAuto at the end has no
    ''' such guard.
    ''' </summary>
    Private Sub sesiunea_000_0024____000_0025_Galrilor_StergereSProcCareNuMaiSuntNecesare_AddTipAuto()



        ' The object_id filter, together with type P (T-SQL procedure) or PC (CLR procedure),
        ' limits the match to procedures, so a table or function with the same name is never
        ' dropped by this batch.
        Dim comanda As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[cautaMaterialTehnologicDenumire]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[cautaMaterialTehnologicDenumire] "
        ' Each executeNonQuery call overwrites _NrLiniiAfectate, so after the method only the
        ' count from the last batch remains.
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getCAEN]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getCAEN] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getConexiuniMatOfertaMatTehnologic]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getConexiuniMatOfertaMatTehnologic] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getCPSA_per_CAEN]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getCPSA_per_CAEN] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getDateMaterialTehnologic]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getDateMaterialTehnologic] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getDateOferta]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getDateOferta] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getDatePretMaterialOferta]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getDatePretMaterialOferta] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getNrPreturiMaterialOfertaData]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getNrPreturiMaterialOfertaData] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getOfertaMaterialTehnologic]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getOfertaMaterialTehnologic] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getParteneri]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getParteneri] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getParteneriDenCod]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getParteneriDenCod] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[getParteneriDenumire]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[getParteneriDenumire] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[stergeOfertePartener]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[stergeOfertePartener] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[StergePartener]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[StergePartener] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[stergereConexiuneMatOfMatTehn]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[stergereConexiuneMatOfMatTehn] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[stergeResursaBazaPret]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[stergeResursaBazaPret] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[verificaDenumireOferta]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[verificaDenumireOferta] "
        _NrLiniiAfectate = executeNonQuery(comanda)

        comanda = "IF  EXISTS (SELECT * FROM sys.objects WHERE "
        comanda = comanda & "object_id = OBJECT_ID(N'[dbo].[verificaStergerePartener]')"
        comanda = comanda & " AND type in (N'P', N'PC')) "
        comanda = comanda & vbCrLf
        comanda = comanda & "DROP PROCEDURE [dbo].[verificaStergerePartener] "
        _NrLiniiAfectate = executeNonQuery(comanda)


        ' SQL Server rejects CREATE PROCEDURE when the name already exists, so this step expects
        ' addTipAuto to be absent from the database.
        comanda = "CREATE PROCEDURE [dbo].[addTipAuto] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Denumire varchar(255) "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- SET NOCOUNT ON added to prevent extra result sets from "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- interfering with SELECT statements. "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET NOCOUNT ON; "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codTip int "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' New TipAuto codes are kept above 50000000, and lower codes are ignored here. With no
        ' such row the MAX is NULL and the first code becomes 50000001; if the highest is
        ' 50000007, the new row gets 50000008.
        comanda = comanda & vbTab & "SELECT @codTip = MAX(codTipAuto) FROM TipAuto WHERE codTipAuto > 50000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "IF @codTip IS NULL "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SET @codTip = 50000001 "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "ELSE "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SET @codTip = @codTip + 1 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "INSERT INTO TipAuto (codTipAuto, Denumire) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "VALUES (@codTip, @Denumire) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' The new code is returned as a one-row result set. Callers that need the code must read
        ' it as a query result, because a non-query call only sees the insert count (suppressed by
        ' NOCOUNT).
        comanda = comanda & vbTab & "SELECT @codTip "
        comanda = comanda & vbCrLf
        comanda = comanda & "END "
        _NrLiniiAfectate = executeNonQuery(comanda)


    End Sub

    ''' <summary>
    ''' Every batch here is a bare CREATE, so the method expects none of these objects to exist yet.
    ''' The procedures call getPrefixDataIndiceCAEN, which is created last, so none of them can work
    ''' until the whole method has run.
    ''' </summary>
    Private Sub sesiunea_000_0025____000_0026_Galrilor_SProcsAddIndiceCAENIndexare()
        Dim comanda As String

        ' Inserts one new labour price per Manopera row for the month of @Data. Each price is
        ' Pret449 scaled by the chained indices of the CAEN row named 'Manopera' and tagged with
        ' that month's prefix. Running it twice for one month inserts a second set of rows with
        ' new codes.
        comanda = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaManopera] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Data datetime "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET NOCOUNT ON; "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codManopera int"
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codPret int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @indice90_92 FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @indice92_97 FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @indice97_2000 FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefixNou int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @pret449 FLOAT"
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @indiceCAEN FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codCAEN int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @valIndici FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa "
        comanda = comanda & vbCrLf
        ' Truncates @Data to the first day of its month, so any day within a month gives the same
        ' result. For example, 17 March 2010 becomes '2010-3-01', which is 1 March 2010.
        comanda = comanda & vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "print 'Data ' + cast(@data as varchar) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se determina indicii pentru calcul "
        comanda = comanda & vbCrLf
        ' If no CAEN row is named 'Manopera', @codCAEN stays NULL and every later lookup and price
        ' in this procedure becomes NULL.
        comanda = comanda & vbTab & "SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Manopera' "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "print 'CodCAEN : ' + cast(@codcaen as varchar) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "FROM CAEN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "WHERE codCAEN = @codCAEN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "print '[90-92]=' + cast(@indice90_92 as varchar) + '  [92-97]=' + cast(@indice92_97 as varchar) + '  [97-2000]=' + cast(@indice97_2000 as varchar) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' Both sides hold a month start when rows are stored through addIndiceCAEN, so a zero day
        ' difference means the index for that month. With no index for the month, @indiceCAEN
        ' stays NULL and all inserted prices are NULL.
        comanda = comanda & vbTab & "SELECT @indiceCAEN = Valoare FROM IndiceCAEN  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "print 'IndiceCAEN =' + cast(@indicecaen as varchar) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se determina valoarea produsului indicilor "
        comanda = comanda & vbCrLf
        ' The four indices are percentages, so their product is divided by 100^4. For example,
        ' 120, 110, 105 and 102 give 141372000 / 100000000 = 1.41372, and a Pret449 of 100 becomes
        ' 141.372.
        comanda = comanda & vbTab & "SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "print 'ValIndici = ' + cast(@valindici as varchar) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- calcul prefix nou "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "print 'PrefixNou = ' + cast(@prefixnou as varchar) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' Price codes continue above 50000000 from the current maximum. The NULL case starts at
        ' 50000000 rather than 50000001 because ROW_NUMBER begins at 1, so the first inserted row
        ' gets 50000001.
        comanda = comanda & vbTab & "SELECT @codPret = MAX(codPretManopera) FROM PretManopera  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "WHERE codPretManopera > 50000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "IF @codPret IS NULL "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SET @codPret = 50000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) "
        comanda = comanda & vbCrLf
        ' ROW_NUMBER ordered by codManopera gives each inserted row a distinct code in one
        ' set-based insert. If the maximum is 50000010 and there are three labour rows, they get
        ' 50000011 to 50000013 in ascending codManopera order.
        comanda = comanda & vbTab & vbTab & "SELECT codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY codManopera)), @Data, "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "'lei', Pret449 * @valIndici, @prefixNou "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "FROM Manopera "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & "END "

        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Does the same for material prices, except that each material's multiplier comes from its
        ' own CAEN and CPSA links. Materials are therefore handled in one joined insert rather
        ' than through a single shared multiplier.
        comanda = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaMateriale] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Data datetime "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET NOCOUNT ON; "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codMaterial int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codPret int"
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefix int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- calcul prefix nou "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET @codPret = NULL "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' Explicitly resetting @codPret to NULL first does not change the outcome: an aggregate
        ' SELECT always assigns. The NULL branch below still starts numbering so that the first
        ' row gets 50000001.
        comanda = comanda & vbTab & "SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "WHERE codPretMaterialOferta > 50000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "IF @codPret IS NULL "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SET @codPret = 50000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SELECT MaterialTehnologic.codMaterial, @codPret + (ROW_NUMBER() OVER(ORDER BY MaterialTehnologic.codMaterial)), "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "@Data, 'lei', Pret449*valori.val, @prefix "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "FROM MaterialTehnologic INNER JOIN ( "
        comanda = comanda & vbCrLf
        ' Computes one multiplier per link row as the product of the CAEN's three period indices
        ' and that month's IndiceCAEN value, divided by 100000000, the same scaling as for labour.
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & "SELECT codMaterial, ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val  "
        comanda = comanda & vbCrLf
        ' The link is matched on both codCPSA and codCAEN. A material with several matching links
        ' yields several rows, each inserted with its own price code.
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & "FROM Link_MaterialTehnologic_CPSA INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & "AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN "
        comanda = comanda & vbCrLf
        ' Because all joins are inner joins, a material without a CPSA link, or whose CAEN has no
        ' index for this month, gets no new price row at all, rather than a NULL price.
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & "WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0) valori on materialtehnologic.codmaterial = valori.codMaterial "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & "END "

        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Inserts new equipment prices for the month. It computes two multipliers, one from the
        ' CAEN named 'Utilaj termic' and one from 'Utilaj electric', and picks between them per
        ' row by the Utilaj tip column.
        comanda = "CREATE PROCEDURE [dbo].[indexarePreturiReferintaUtilaj] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Data datetime "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET NOCOUNT ON; "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codUtilaj int"
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @tip varchar(255) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codPret int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @pretReferinta FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @indice90_92 FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @indice92_97 FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @indice97_2000 FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefixNou int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @pret449 FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @pret FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @indiceCAEN FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codCAEN int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @valIndiciTermic FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @valIndiciElectric FLOAT "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime)"
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- calcul prefix nou "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se determina indicii pentru calcul "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic' "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "FROM CAEN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "WHERE codCAEN = @codCAEN "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @indiceCAEN = Valoare FROM IndiceCAEN  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se determina valoarea produsului indicilor "
        comanda = comanda & vbCrLf
        ' The thermal multiplier is fixed here before the variables are reused for the electric
        ' CAEN.
        comanda = comanda & vbTab & "SET @valIndiciTermic = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' A SELECT that matches no row leaves its variables unchanged. If no 'Utilaj electric' row
        ' exists, @codCAEN keeps the thermal code and the electric multiplier equals the thermal
        ' one. Likewise, a missing electric index for the month leaves the thermal @indiceCAEN in
        ' place.
        comanda = comanda & vbTab & "SELECT @codCAEN = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric' "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "FROM CAEN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "WHERE codCAEN = @codCAEN "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @indiceCAEN = Valoare FROM IndiceCAEN  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se determina valoarea produsului indicilor "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET @valIndiciElectric = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET @codPret = NULL "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' Same numbering rule as the other price tables: continue above 50000000, with the NULL
        ' start at 50000000 so ROW_NUMBER yields 50000001 first.
        comanda = comanda & vbTab & vbTab & "SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "WHERE codPretUtilaj > 50000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "IF @codPret IS NULL "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "SET @codPret = 50000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SELECT codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY codUtilaj)), @data, 'lei', "
        comanda = comanda & vbCrLf
        ' The CASE has no ELSE, so a Utilaj row whose tip is neither 'termic' nor 'electric' is
        ' still inserted, with a NULL price.
        comanda = comanda & vbTab & vbTab & vbTab & "case tip "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & "WHEN 'termic' THEN Pret449 * @valIndiciTermic "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & "WHEN 'electric' THEN Pret449 * @valIndiciElectric "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "end , @prefixNou "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "FROM Utilaj "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & "END "

        _NrLiniiAfectate = executeNonQuery(comanda)



        ' Records the chosen reference month and its prefix in Versiune. The UPDATE has no WHERE
        ' clause, so every Versiune row receives the same values.
        comanda = "CREATE PROCEDURE [dbo].[scrieDataPrefixPretReferintaInVersiune] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Data datetime "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET NOCOUNT ON; "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & "    -- se formateaza data sa fie de forma 01.ll.aaaa "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime)"
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- calcul prefix nou "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "UPDATE Versiune SET DataPretRef = @Data, PrefixPretRef = dbo.getPrefixDataIndiceCAEN(@Data) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & "END "

        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Copies euro labour prices forward. Rows tagged with the new month's prefix take the
        ' price from the euro rows tagged with the prefix currently stored in Versiune, and their
        ' currency becomes 'euro'. This relies on Versiune still holding the previous prefix. Once
        ' scrieDataPrefixPretReferintaInVersiune has written the new one, both prefixes are equal.
        comanda = "CREATE PROCEDURE [dbo].[scrierePreturiReferintaValutaManopera] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Data datetime "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET NOCOUNT ON; "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefixVechi int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefixNou int "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa" & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se obtine prefixul vechi" & vbTab & " "
        comanda = comanda & vbCrLf
        ' If Versiune has several rows, the assignment takes the value from one of them. With no
        ' rows, @prefixVechi stays NULL, the inner filter matches nothing and no price changes.
        comanda = comanda & vbTab & "SELECT @prefixVechi = PrefixPretRef FROM Versiune "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se obtine prefixul nou "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' UPDATE ... FROM joins each target row to its source by codManopera. Only labour items
        ' that had a euro price under the old prefix change. All others keep the lei value
        ' computed by indexarePreturiReferintaManopera. If one item has several old euro rows, a
        ' single one of them supplies the price.
        comanda = comanda & vbTab & "UPDATE PretManopera SET  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "Pret = PM.Pret , Moneda = 'euro'  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "FROM PretManopera INNER JOIN ( "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codManopera, Pret  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretManopera   "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE IndexPretReferinta=@prefixVechi AND  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Moneda='euro' ) PM ON  PretManopera.codManopera = PM.codManopera" & vbTab & vbTab
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        ' This filter restricts the change to rows already inserted for the new month, so
        ' indexarePreturiReferintaManopera has to run for that month first.
        comanda = comanda & "       WHERE IndexPretReferinta = @prefixNou" & vbTab
        comanda = comanda & vbCrLf
        comanda = comanda & "END "

        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Same carry-over as for labour, applied to PretMaterialOferta and keyed by
        ' codMaterialOferta. It only affects rows that indexarePreturiReferintaMateriale inserted
        ' under the new prefix.
        comanda = "CREATE PROCEDURE [dbo].[scrierePreturiReferintaValutaMateriale] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Data datetime "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET NOCOUNT ON; "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefixVechi int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefixNou int "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa" & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se obtine prefixul vechi" & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @prefixVechi = PrefixPretRef FROM Versiune "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se obtine prefixul nou "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' Only material rows with a euro price under the old prefix are overwritten, and their
        ' currency is set to 'euro'. Material rows absent from the old euro set keep their indexed
        ' lei price.
        comanda = comanda & vbTab & "UPDATE PretMaterialOferta SET  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "Pret = PMO.Pret , Moneda = 'euro'  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "FROM PretMaterialOferta INNER JOIN ( "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codMaterialOferta, Pret  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta   "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE IndexPretReferinta=@prefixVechi AND  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Moneda='euro' ) PMO ON   "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "PretMaterialOferta.codMaterialOferta = PMO.codMaterialOferta" & vbTab & vbTab
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & "       WHERE IndexPretReferinta = @prefixNou" & vbTab
        comanda = comanda & vbCrLf
        comanda = comanda & "END "

        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Same carry-over for equipment prices, keyed by codUtilaj. It needs the new-prefix rows
        ' from indexarePreturiReferintaUtilaj and the previous prefix still stored in Versiune.
        comanda = "CREATE PROCEDURE [dbo].[scrierePreturiReferintaValutaUtilaj] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Data datetime "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET NOCOUNT ON; "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefixVechi int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefixNou int "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa" & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se obtine prefixul vechi" & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @prefixVechi = PrefixPretRef FROM Versiune "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- se obtine prefixul nou "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @prefixNou = dbo.getPrefixDataIndiceCAEN(@Data) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' Overwrites both price and currency, so after this step a new-month equipment row is in
        ' euro exactly when its item had a euro row under the old prefix.
        comanda = comanda & vbTab & "UPDATE PretUtilaj SET  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "Pret = PU.Pret , Moneda = 'euro'  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "FROM PretUtilaj INNER JOIN ( "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codUtilaj, Pret  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretUtilaj "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE IndexPretReferinta=@prefixVechi AND  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Moneda='euro' ) PU ON   "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & "PretUtilaj.codUtilaj = PU.codUtilaj "
        comanda = comanda & vbCrLf
        comanda = comanda & "       WHERE IndexPretReferinta = @prefixNou" & vbTab
        comanda = comanda & vbCrLf
        comanda = comanda & "END "

        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Stores one index value for a CAEN code and month, and returns the new codIndice as a
        ' one-row result set. The row's PrefixData is computed at insert time from the index rows
        ' that already exist.
        comanda = "CREATE PROCEDURE [dbo].[addIndiceCAEN] "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Data datetime, "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Valoare decimal(10,4), "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@codCAEN int "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SET NOCOUNT ON; "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @codIndice int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' Stores the index at the first day of its month. This is what lets the indexing
        ' procedures find it with a zero day difference against their own normalized date.
        comanda = comanda & vbTab & "SET @Data  = CAST(CAST(YEAR(@Data) AS varchar) + '-' +  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & vbTab & vbTab & "CAST(MONTH(@Data) AS varchar) + '-01' AS datetime) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' Same numbering as addTipAuto: 50000001 when no code above 50000000 exists, otherwise the
        ' maximum plus one.
        comanda = comanda & "    SELECT @codIndice = MAX(codIndice) FROM IndiceCAEN  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "WHERE codIndice > 50000000 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "IF @codIndice IS NULL "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SET @codIndice = 50000001 "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "ELSE "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SET @codIndice = @codIndice  + 1 "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "--SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' The prefix function only looks at index rows dated strictly before this month. So
        ' several CAEN indices added for the same month all get the same PrefixData, and adding an
        ' earlier month later does not change prefixes already stored on later rows.
        comanda = comanda & vbTab & "INSERT INTO IndiceCAEN (codCAEN, codIndice, Data, PrefixData, Valoare) "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "VALUES (@codCAEN, @codIndice, @Data, dbo.getPrefixDataIndiceCAEN(@Data), @Valoare) "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "SELECT @codIndice "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & "END "

        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Maps a date to an integer prefix by counting months from the most recent earlier
        ' IndiceCAEN date and adding that row's stored prefix. Prefixes therefore advance by one
        ' per calendar month along the stored index history.
        comanda = "CREATE FUNCTION [dbo].[getPrefixDataIndiceCAEN] "
        comanda = comanda & vbCrLf
        comanda = comanda & "( "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "@Data datetime "
        comanda = comanda & vbCrLf
        comanda = comanda & ") "
        comanda = comanda & vbCrLf
        comanda = comanda & "RETURNS int "
        comanda = comanda & vbCrLf
        comanda = comanda & "AS "
        comanda = comanda & vbCrLf
        comanda = comanda & "BEGIN "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "-- Declare the return variable here "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefix int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @prefixPrec int "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "DECLARE @dataPrec datetime "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' The subquery finds the latest index date before @Data, and the join reads a PrefixData
        ' from a row on that date. When several CAEN codes share the date, the value comes from
        ' one of those rows, which are expected to carry the same prefix.
        comanda = comanda & vbTab & "SELECT @dataPrec = IndiceCAEN.Data, @prefixPrec = PrefixData  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "FROM IndiceCAEN INNER JOIN ( "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SELECT MAX(Data) AS Data  "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "FROM IndiceCAEN  "
        comanda = comanda & vbCrLf
        ' DATEDIFF(day, Data, @Data) > 0 keeps only rows strictly before @Data, so a row for the
        ' same month never serves as its own predecessor.
        comanda = comanda & vbTab & vbTab & "WHERE DATEDIFF(day,Data,@Data) > 0 "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & ") DataPrec ON IndiceCAEN.Data = DataPrec.Data "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        ' For example, a previous index on 1 January with prefix 5, asked for 1 April, gives 3 + 5
        ' = 8. With no earlier index row, both variables stay NULL and the function returns NULL.
        comanda = comanda & vbTab & "SET @prefix = DATEDIFF(month,@dataPrec,@Data) + @prefixPrec "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        ' Steps over zero when the count crosses from negative to positive. A previous prefix of
        ' -3 and four months gives 1, which becomes 2. A previous prefix of -1 and one month gives
        ' 0, which is not above zero and is returned unchanged.
        comanda = comanda & vbTab & "IF @prefixPrec < 0 AND @prefix > 0 "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & vbTab & "SET @Prefix = @prefix + 1 "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & " "
        comanda = comanda & vbCrLf
        comanda = comanda & vbTab & "RETURN @prefix "
        comanda = comanda & vbCrLf
        comanda = comanda & " "
        comanda = comanda & vbCrLf
        comanda = comanda & "END "

        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub

End Class
