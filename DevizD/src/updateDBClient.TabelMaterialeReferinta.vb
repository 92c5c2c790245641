' Changes a SQL Server database by adding a table that holds one reference offer per technological
' material, filling it from the existing material–offer links, and altering six stored procedures
' to read or write it. Each statement is built as one string in comanda and sent alone through
' executeNonQuery, in an order where every step relies on the ones before it. The altered
' procedures share conventions: codes handed out above 50000000, indexed prices stored in lei
' under a date prefix, and a price of Pret449 times a product of four CAEN indices divided by
' 100000000.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Utilitare
Imports Utilitare.Data

Partial Public Class updateDBClient
    ''' <summary>
    ''' The table must exist before its foreign key and its first rows are added. The table must
    ''' also be filled before the altered procedures run, since they join on it and
    ''' addMaterialTehnologicNouLista writes to it. Each ALTER PROCEDURE needs its procedure to
    ''' exist already.
    ''' </summary>
    Private Sub sesiunea_000_0031____000_0032_Galrilor_tabelMaterialeReferintamodifSProcAddMatTehn()
        ' comanda is reused for every statement, and each string holds exactly one statement. SQL
        ' Server requires CREATE or ALTER PROCEDURE to be the only statement in its batch, so the
        ' procedure texts below must stay in separate calls and must not be merged into one
        ' string.
        Dim comanda As String
        ' codMaterial alone is the primary key, so each material has at most one reference offer.
        ' With IGNORE_DUP_KEY = OFF, a second row for the same material raises an error instead of
        ' being dropped. CREATE TABLE fails if MaterialeReferinta already exists.
        comanda = "CREATE TABLE [dbo].[MaterialeReferinta](" & vbCrLf & _
            vbTab & "[codMaterial] [bigint] NOT NULL," & vbCrLf & _
            vbTab & "[codMaterialOferta] [bigint] NOT NULL," & vbCrLf & _
            "       CONSTRAINT [PK_MaterialeReferinta] PRIMARY KEY CLUSTERED " & vbCrLf & _
            "           (" & vbCrLf & _
            vbTab & "            [codMaterial] ASC" & vbCrLf & _
            "           )WITH (IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
            ") ON [PRIMARY]"

        ' _NrLiniiAfectate is overwritten by every statement, so after the method it holds only
        ' the last call's result.
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' The foreign key points at the pair in Link_MaterialTehnologic_MaterialOferta, so a
        ' reference offer must be one of the material's linked offers. Deleting that link row
        ' deletes the reference row, and a change to either code in the link carries over. SQL
        ' Server accepts this key only if the two referenced columns form a primary key or unique
        ' constraint on the link table.
        comanda = "ALTER TABLE [dbo].[MaterialeReferinta]  WITH CHECK " & vbCrLf & _
            "ADD  CONSTRAINT [FK_MaterialeReferinta_Link_MaterialTehnologic_MaterialOferta] " & vbCrLf & _
            "FOREIGN KEY([codMaterial], [codMaterialOferta])" & vbCrLf & _
            "REFERENCES [dbo].[Link_MaterialTehnologic_MaterialOferta] ([codMaterial], [codMaterialOferta])" & vbCrLf & _
            "ON UPDATE CASCADE" & vbCrLf & _
            "ON DELETE CASCADE"

        ' The key is added while the table is still empty, so WITH CHECK has nothing to validate
        ' yet, but the fill below is checked against it. Every pair it inserts passes, because MIN
        ' over a group of link rows returns one of that group's own offer codes.
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' Each material's reference is the lowest offer code among its linked offers, so a
        ' material linked to offers 12 and 30 gets 12. Grouping by codMaterial gives one row per
        ' material, as the primary key requires. A material with no linked offer gets no row, and
        ' the indexing procedures below, which join on MaterialeReferinta, then create no
        ' reference price for it.
        comanda = "INSERT INTO MaterialeReferinta (codMaterial, codMaterialOferta)" & vbCrLf & _
            "SELECT codMaterial, MIN(codMaterialOferta) AS codMaterialOferta" & vbCrLf & _
            "FROM Link_MaterialTehnologic_MaterialOferta" & vbCrLf & _
            "GROUP by codMaterial"

        ' Only materials that already have link rows get reference rows here. Afterwards, the only
        ' step in this method that adds reference rows is addMaterialTehnologicNouLista, for the
        ' materials it creates. A material linked to an offer in any other way stays without a
        ' reference row unless one is written separately.
        _NrLiniiAfectate = executeNonQuery(comanda)


        ' The procedure creates a material, its offer and the offer's first price in one call.
        ' Each new code is the highest existing code between 50000000 and 100000000 plus one, or
        ' 50000001 when that band is empty. Pret449 turns today's price back into a base price. A
        ' Moneda of 'euro', in any letter case, is first multiplied by the rate from the latest
        ' CursEuro row dated today or earlier. Any other currency is used as it is. For example,
        ' 90 lei with indices 200, 150, 250 and 120 gives a product of 9, so Pret449 is 10.
        comanda = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbCrLf & _
        vbTab & "@Denumire varchar(255),    " & vbCrLf & _
        vbTab & "@Pret FLOAT,    " & vbCrLf & _
        vbTab & "@Moneda varchar(255),    " & vbCrLf & _
        vbTab & "@Greutate FLOAT,    " & vbCrLf & _
        vbTab & "@codCAEN int,    " & vbCrLf & _
        vbTab & "@codCPSA int,    " & vbCrLf & _
        vbTab & "@codLista int = NULL,    " & vbCrLf & _
        vbTab & "@Raport FLOAT = NULL,    " & vbCrLf & _
        vbTab & "@codEx varchar(255),    " & vbCrLf & _
        vbTab & "@UM varchar(255)    " & vbCrLf & _
        "AS    " & vbCrLf & _
        "BEGIN    " & vbCrLf & _
        vbTab & "    " & vbCrLf & _
        vbTab & "SET NOCOUNT ON;    " & vbCrLf & _
        "    " & vbCrLf & _
        "    DECLARE @codMaterial int    " & vbCrLf & _
        vbTab & "DECLARE @codMaterialOferta int    " & vbCrLf & _
        vbTab & "DECLARE @codPretMaterialOferta int    " & vbCrLf & _
        vbTab & "DECLARE @Pozitie int    " & vbCrLf & _
        vbTab & "DECLARE @indice90_92 FLOAT   " & vbCrLf & _
        vbTab & "DECLARE @indice92_97 FLOAT   " & vbCrLf & _
        vbTab & "DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
        vbTab & "DECLARE @indice2000_now FLOAT   " & vbCrLf & _
        vbTab & "DECLARE @pret449 FLOAT   " & vbCrLf & _
        "    DECLARE @DataPretRef datetime   " & vbCrLf & _
        vbTab & "DECLARE @PretLei FLOAT " & vbCrLf & _
        vbTab & "DECLARE @cursEuro FLOAT " & vbCrLf & _
        "    " & vbCrLf & _
        vbTab & "SELECT @codMaterial = MAX(codMaterial)     " & vbCrLf & _
        vbTab & "FROM MaterialTehnologic     " & vbCrLf & _
        vbTab & "WHERE codMaterial BETWEEN 50000000 AND 100000000    " & vbCrLf & _
        "    " & vbCrLf & _
        vbTab & "IF @codMaterial IS NULL    " & vbCrLf & _
        vbTab & vbTab & "SET @codMaterial = 50000001    " & vbCrLf & _
        vbTab & "ELSE    " & vbCrLf & _
        vbTab & vbTab & "SET @codMaterial = @codMaterial + 1    " & vbCrLf & _
        "   " & vbCrLf & _
        vbTab & "SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]    " & vbCrLf & _
        vbTab & "FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
        vbTab & "   " & vbCrLf & _
        vbTab & "SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
        vbTab & "WHERE codCAEN = @codCAEN   " & vbCrLf & _
        vbTab & "ORDER BY Data DESC   " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "SET @PretLei = @Pret " & vbCrLf & _
        vbTab & "IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
        vbTab & "BEGIN " & vbCrLf & _
        vbTab & vbTab & "SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SET @PretLei = @PretLei * @cursEuro " & vbCrLf & _
        vbTab & "END " & vbCrLf & _
        vbTab & "SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)   " & vbCrLf & _
        "   " & vbCrLf & _
        vbTab & "INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449)    " & vbCrLf & _
        vbTab & "VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449)    " & vbCrLf & _
        "    " & vbCrLf & _
        vbTab & "INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
        vbTab & "VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
        "   " & vbCrLf & _
        vbTab & "SELECT @codMaterialOferta = MAX(codMaterialOferta)     " & vbCrLf & _
        vbTab & "FROM MaterialOferta    " & vbCrLf & _
        vbTab & "WHERE codMaterialOferta BETWEEN 50000000 AND 100000000    " & vbCrLf & _
        "    " & vbCrLf & _
        vbTab & "IF @codMaterialOferta IS NULL    " & vbCrLf & _
        vbTab & vbTab & "SET @codMaterialOferta = 50000001    " & vbCrLf & _
        vbTab & "ELSE    " & vbCrLf & _
        vbTab & vbTab & "SET @codMaterialOferta = @codMaterialOferta + 1    " & vbCrLf & _
        "    " & vbCrLf & _
        vbTab & "INSERT INTO MaterialOferta(codMaterialOferta, codPartener, Denumire, UM, codEx)    " & vbCrLf & _
        vbTab & "VALUES (@codMaterialOferta, 10, @Denumire, @UM, @codEx)    " & vbCrLf & _
        "    " & vbCrLf & _
        vbTab & "SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta)     " & vbCrLf & _
        vbTab & "FROM PretMaterialOferta    " & vbCrLf & _
        vbTab & "WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000    " & vbCrLf & _
        "    " & vbCrLf & _
        vbTab & "IF @codPretMaterialOferta IS NULL    " & vbCrLf & _
        vbTab & vbTab & "SET @codPretMaterialOferta = 50000001    " & vbCrLf & _
        vbTab & "ELSE    " & vbCrLf & _
        vbTab & vbTab & "SET @codPretMaterialOferta = @codPretMaterialOferta + 1    " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & "DECLARE @prefixPretRef int  " & vbCrLf & _
        "  " & vbCrLf & _
        "    SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune   " & vbCrLf & _
        vbTab & "INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)    " & vbCrLf & _
        vbTab & "VALUES (@codMaterialOferta, @codPretMaterialOferta, @DataPretRef, @Moneda, @Pret, @prefixPretRef)    " & vbCrLf & _
        "    " & vbCrLf & _
        vbTab & "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbCrLf & _
        vbTab & "VALUES (@codMaterial, @codMaterialOferta, 1.0)    " & vbCrLf & vbCrLf & _
        vbTab & "INSERT INTO MaterialeReferinta (codMaterial, codMaterialOferta)" & vbCrLf & _
        vbTab & "VALUES (@codMaterial, @codMaterialOferta)" & vbCrLf & _
        "   " & vbCrLf & _
        vbTab & "IF @codLista IS NOT NULL   " & vbCrLf & _
        vbTab & "BEGIN   " & vbCrLf & _
        "    " & vbCrLf & _
        vbTab & vbTab & "SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf & _
        vbTab & vbTab & "WHERE codListaResurse = @codLista    " & vbCrLf & _
        vbTab & "    " & vbCrLf & _
        vbTab & vbTab & "IF @Pozitie IS NULL    " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @Pozitie = 1    " & vbCrLf & _
        vbTab & vbTab & "ELSE    " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @Pozitie = @Pozitie + 1    " & vbCrLf & _
        vbTab & "    " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf & _
        vbTab & vbTab & "VALUES (@codLista, @codMaterial, @Pozitie, @Raport)    " & vbCrLf & _
        vbTab & "    " & vbCrLf & _
        vbTab & vbTab & "DECLARE @tipLista int    " & vbCrLf & _
        vbTab & vbTab & "    " & vbCrLf & _
        vbTab & vbTab & "SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf & _
        vbTab & vbTab & "WHERE codListaResurse = @codLista    " & vbCrLf & _
        vbTab & "    " & vbCrLf & _
        vbTab & vbTab & "IF @tipLista = 0    " & vbCrLf & _
        vbTab & vbTab & vbTab & "UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf & _
        vbTab & "END   " & vbCrLf & _
        "    " & vbCrLf & _
        "END   "

        ' The fourth index is taken from the IndiceCAEN row with the latest Data for the code,
        ' with no date limit. If the CAEN or IndiceCAEN lookup finds no row, or no euro rate
        ' exists, Pret449 is stored as NULL. The inserts run in a fixed order. MaterialeReferinta
        ' is written after the link row because its foreign key needs that pair to exist. When
        ' @codLista is given, the material goes one position after the list's highest Pozitie, or
        ' at position 1 for an empty list. A list whose Tip is 0 is then set to 1.
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' Indexes the reference offers for one month. @Data is cut to the first day of its month,
        ' so every day of a month gives the same result, and IndiceCAEN rows match only when dated
        ' exactly on that first day. An offer whose material has no IndiceCAEN row for that day
        ' gets no price. Each new price is Pret449 times the same index product over 100000000
        ' that was used when Pret449 was stored. New price codes follow the highest code above
        ' 50000000, or start at 50000001, and ROW_NUMBER keeps them consecutive in offer order.
        ' Nothing is deleted first, so each call adds another row per offer under the prefix.
        comanda = "ALTER PROCEDURE [dbo].[indexarePreturiReferintaMateriale]  " & vbCrLf & _
        vbTab & "@Data datetime  " & vbCrLf & _
        "AS  " & vbCrLf & _
        "BEGIN  " & vbCrLf & _
        vbTab & "SET NOCOUNT ON;  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "DECLARE @codMaterial int  " & vbCrLf & _
        vbTab & "DECLARE @codPret int" & vbTab & "  " & vbCrLf & _
        vbTab & "DECLARE @prefix int  " & vbCrLf & _
        vbTab & vbTab & "  " & vbCrLf & _
        vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
        vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
        vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "-- calcul prefix nou  " & vbCrLf & _
        vbTab & "SELECT @prefix = dbo.getPrefixDataIndiceCAEN(@Data)  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & "SET @codPret = NULL  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
        vbTab & "WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & "INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & "SELECT MaterialeReferinta.codMaterialOferta, @codPret + (ROW_NUMBER() OVER(ORDER BY MaterialeReferinta.codMaterialOferta)),  " & vbCrLf & _
        vbTab & vbTab & vbTab & "@Data, 'lei', valori.val, @prefix  " & vbCrLf & _
        vbTab & vbTab & "FROM MaterialeReferinta INNER JOIN (  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SELECT MaterialTehnologic.codMaterial, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0) valori on MaterialeReferinta.codmaterial = valori.codMaterial  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        "END  "
        ' New codes are numbered from the highest code above 50000000. If that highest code is
        ' 50000120 and offers 7, 9 and 15 qualify, they get 50000121, 50000122 and 50000123. One
        ' price per offer depends on one matching row at each join step. A material with two
        ' Link_MaterialTehnologic_CPSA rows, or a code with two IndiceCAEN rows on that day, gives
        ' the offer one price per combination. The prefix here comes from
        ' dbo.getPrefixDataIndiceCAEN, while the reindexing procedures below read PrefixData
        ' straight from IndiceCAEN.
        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Reindexes all reference offers for one month and replaces their prices. The prefix comes
        ' from any IndiceCAEN row of that first-of-month date, so all rows of one date are
        ' expected to share PrefixData. Every PretMaterialOferta row with that prefix is deleted,
        ' whichever offer it belongs to and whether or not a price base links it. If no IndiceCAEN
        ' row exists for the date, @prefix is NULL, so the delete matches nothing and the insert
        ' adds nothing. The highest code is read after the delete, so codes freed at the top of
        ' the band are handed out again.
        comanda = "ALTER PROCEDURE [dbo].[reindexareTotPreturiReferintaMaterialeSuprascriereBP]  " & vbCrLf & _
        vbTab & "@Data datetime  " & vbCrLf & _
        "AS  " & vbCrLf & _
        "BEGIN  " & vbCrLf & _
        vbTab & "SET NOCOUNT ON;  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "DECLARE @codMaterial int  " & vbCrLf & _
        vbTab & "DECLARE @codPret int" & vbTab & "  " & vbCrLf & _
        vbTab & "DECLARE @prefix int  " & vbCrLf & _
        vbTab & vbTab & "  " & vbCrLf & _
        vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
        vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
        vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "-- calcul prefix nou  " & vbCrLf & _
        vbTab & "SELECT TOP 1 @prefix = PrefixData FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "DELETE FROM PretMaterialOferta WHERE IndexPretReferinta = @prefix" & vbTab & " " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "SET @codPret = NULL  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
        vbTab & "WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & "INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & "SELECT codMaterialOferta, @codPret + (ROW_NUMBER() OVER(ORDER BY codMaterialOferta)),  " & vbCrLf & _
        vbTab & vbTab & vbTab & "@Data, 'lei', valori.val, @prefix  " & vbCrLf & _
        vbTab & vbTab & "FROM MaterialeReferinta MR INNER JOIN (  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SELECT MaterialTehnologic.codMaterial, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0) valori on MR.codmaterial = valori.codMaterial    " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        "END  "
        ' The next-code lookup has no upper bound, unlike the band from 50000000 to 100000000 that
        ' addMaterialTehnologicNouLista uses. A price code above 100000000 therefore moves the
        ' numbering here but is ignored there. The join is the same as in
        ' indexarePreturiReferintaMateriale, so a material with several CPSA links or several
        ' IndiceCAEN rows for the day again receives several prices. The currency is always 'lei',
        ' and Data is the first of the month.
        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Works like the overwrite variant, except that prices whose code appears in
        ' Link_BazaPret_Material survive the delete. The insert then skips any offer that still
        ' has a price under this prefix, so a kept price is not doubled. Numbering here follows
        ' codMaterial, which only changes which offer receives which new code. If
        ' Link_BazaPret_Material.codPretMaterialOferta holds a NULL, NOT IN matches no row and
        ' nothing is deleted.
        comanda = "ALTER PROCEDURE [dbo].[reindexareTotPreturiReferintaMaterialePastrareBP]  " & vbCrLf & _
        vbTab & "@Data datetime  " & vbCrLf & _
        "AS  " & vbCrLf & _
        "BEGIN  " & vbCrLf & _
        vbTab & "SET NOCOUNT ON;  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "DECLARE @codMaterial int  " & vbCrLf & _
        vbTab & "DECLARE @codPret int" & vbTab & "  " & vbCrLf & _
        vbTab & "DECLARE @prefix int  " & vbCrLf & _
        vbTab & vbTab & "  " & vbCrLf & _
        vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
        vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
        vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "-- calcul prefix nou  " & vbCrLf & _
        vbTab & "SELECT TOP 1 @prefix = PrefixData FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "DELETE FROM PretMaterialOferta WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
        vbTab & vbTab & "codPretMaterialOferta NOT IN ( SELECT codPretMaterialOferta FROM Link_BazaPret_Material) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "SET @codPret = NULL  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
        vbTab & "WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & "INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & "SELECT codMaterialOferta, @codPret + (ROW_NUMBER() OVER(ORDER BY MaterialeReferinta.codMaterial)),  " & vbCrLf & _
        vbTab & vbTab & vbTab & "@Data, 'lei', valori.val, @prefix  " & vbCrLf & _
        vbTab & vbTab & "FROM MaterialeReferinta INNER JOIN (  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "SELECT MaterialTehnologic.codMaterial, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0) valori on MaterialeReferinta.codmaterial = valori.codMaterial  " & vbTab & vbTab & vbTab & vbCrLf & _
        vbTab & vbTab & "WHERE codMaterialOferta NOT IN ( SELECT codMaterialOferta FROM PretMaterialOferta WHERE IndexPretReferinta = @prefix ) " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        "END  "
        ' For example, under prefix 7, offer 20 has price 50000010, which Link_BazaPret_Material
        ' lists, and offer 21 has price 50000011, which it does not. The delete removes 50000011
        ' and keeps 50000010. The insert skips offer 20, because it still has a price under prefix
        ' 7, and gives offer 21 a new code above the highest remaining one. Because the kept price
        ' stays, the highest code can remain higher than in the overwrite variant.
        _NrLiniiAfectate = executeNonQuery(comanda)

        ' Reindexes one CAEN code for a month and replaces its prices. Labour and the two
        ' equipment kinds are found by the CAEN Denumire values 'Manopera', 'Utilaj termic' and
        ' 'Utilaj electric', and any other code is treated as a material group. If one of those
        ' names is absent, its variable is NULL and the <> test is never true, so the material
        ' branch does nothing for any code. For materials, only reference offers linked to this
        ' CAEN code lose their prefixed price. Labour and equipment use one factor for the whole
        ' group. Indices 200, 150, 250 and 120 give a factor of 9, so Pret449 10 becomes 90 lei.
        ' Without an IndiceCAEN row for the day, the factor is NULL and the rows are still
        ' inserted with a NULL Pret. Equipment rows are picked where Utilaj.Tip matches the CAEN
        ' name. PretManopera and PretUtilaj each draw new codes from their own highest value above
        ' 50000000.
        comanda = "ALTER PROCEDURE [dbo].[reindexarePreturiReferintaSuprascriereBP] " & vbCrLf & _
        vbTab & "@Data datetime, " & vbCrLf & _
        vbTab & "@codCAEN int " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "SET NOCOUNT ON; " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "DECLARE @codCAENManopera int " & vbCrLf & _
        vbTab & "DECLARE @codCAENUtilajTermic int " & vbCrLf & _
        vbTab & "DECLARE @codCAENUtilajElectric int " & vbCrLf & _
        vbTab & "DECLARE @codPret int" & vbTab & "  " & vbCrLf & _
        vbTab & "DECLARE @prefix int  " & vbCrLf & _
        vbTab & "DECLARE @indice90_92 FLOAT  " & vbCrLf & _
        vbTab & "DECLARE @indice92_97 FLOAT  " & vbCrLf & _
        vbTab & "DECLARE @indice97_2000 FLOAT " & vbTab & vbTab & " " & vbCrLf & _
        vbTab & "DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
        vbTab & "DECLARE @valIndici FLOAT " & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "  " & vbCrLf & _
        vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
        vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
        vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "-- calcul prefix nou  " & vbCrLf & _
        vbTab & "SELECT TOP 1 @prefix = PrefixData FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "SELECT @codCAENManopera = codCAEN FROM CAEN WHERE Denumire = 'Manopera' " & vbCrLf & _
        vbTab & "SELECT @codCAENUtilajTermic = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic' " & vbCrLf & _
        vbTab & "SELECT @codCAENUtilajElectric = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric' " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codCAEN <> @codCAENManopera AND @codCAEN <> @codCAENUtilajTermic AND @codCAEN <> @codCAENUtilajElectric " & vbCrLf & _
        vbTab & "BEGIN " & vbCrLf & _
        vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "DELETE FROM PretMaterialOferta  " & vbCrLf & _
        vbTab & vbTab & "WHERE IndexPretReferinta = @prefix AND " & vbCrLf & _
        vbTab & vbTab & vbTab & "codMaterialOferta IN ( " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codMaterialOferta " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM (SELECT codMaterial, codMaterialOferta FROM MaterialeReferinta) Referinte INNER JOIN" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Link_MaterialTehnologic_CPSA LMTC ON Referinte.codMaterial = LMTC.codMaterial " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE LMTC.codCAEN = @codCAEN " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ")  " & vbCrLf & _
        vbTab & vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = NULL  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = 50000000  " & vbCrLf & _
        vbTab & vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT codMaterialOferta, @codPret + (ROW_NUMBER() OVER(ORDER BY codMaterialOferta)),  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "@Data, 'lei', valori.val, @prefix  " & vbCrLf & _
        vbTab & vbTab & vbTab & "FROM MaterialeReferinta MR INNER JOIN (  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT MaterialTehnologic.codMaterial, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN CPSA ON Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND CAEN.codCAEN = @codCAEN) valori ON  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "MR.codmaterial = valori.codMaterial " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & "END " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codCAEN = @codCAENManopera  " & vbCrLf & _
        vbTab & "BEGIN" & vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "DELETE FROM PretManopera " & vbCrLf & _
        vbTab & vbTab & "WHERE IndexPretReferinta = @prefix  " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
        vbTab & vbTab & "FROM CAEN  " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN " & vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
        vbTab & " " & vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "-- se determina valoarea produsului indicilor  " & vbCrLf & _
        vbTab & vbTab & "SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
        vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = null " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPret = MAX(codPretManopera) FROM PretManopera   " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretManopera > 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = 50000000 " & vbTab & vbTab & " " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT Manopera.codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY Manopera.codManopera)), @Data,  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "'lei', Pret449 * @valIndici, @prefix  " & vbCrLf & _
        vbTab & vbTab & vbTab & "FROM Manopera  " & vbCrLf & _
        vbTab & vbTab & vbTab & " " & vbCrLf & _
        vbTab & "END " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codCAEN = @codCAENUtilajTermic  " & vbCrLf & _
        vbTab & "BEGIN " & vbCrLf & _
        vbTab & vbTab & "SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
        vbTab & vbTab & "FROM CAEN  " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @indiceCAEN = Valoare  " & vbCrLf & _
        vbTab & vbTab & "FROM IndiceCAEN   " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "-- se determina valoarea produsului indicilor  " & vbCrLf & _
        vbTab & vbTab & "SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
        vbTab & " " & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "DELETE FROM PretUtilaj " & vbCrLf & _
        vbTab & vbTab & "WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
        vbTab & vbTab & vbTab & "codUtilaj IN (SELECT codUtilaj FROM Utilaj WHERE Tip='Utilaj termic')  " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = NULL  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretUtilaj > 50000000  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT Utilaj.codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "Pret449 * @valIndici, @prefix " & vbCrLf & _
        vbTab & vbTab & vbTab & "FROM Utilaj  " & vbCrLf & _
        vbTab & vbTab & vbTab & "WHERE Tip = 'Utilaj termic'  " & vbCrLf & _
        vbTab & "END " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codCAEN = @codCAENUtilajElectric " & vbCrLf & _
        vbTab & "BEGIN " & vbCrLf & _
        vbTab & vbTab & "SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
        vbTab & vbTab & "FROM CAEN  " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @indiceCAEN = Valoare  " & vbCrLf & _
        vbTab & vbTab & "FROM IndiceCAEN   " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "-- se determina valoarea produsului indicilor  " & vbCrLf & _
        vbTab & vbTab & "SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
        vbTab & " " & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "DELETE FROM PretUtilaj " & vbCrLf & _
        vbTab & vbTab & "WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
        vbTab & vbTab & vbTab & "codUtilaj IN (SELECT codUtilaj FROM Utilaj WHERE Tip='Utilaj electric') " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = NULL  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretUtilaj > 50000000  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT Utilaj.codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "Pret449 * @valIndici, @prefix  " & vbCrLf & _
        vbTab & vbTab & vbTab & "FROM Utilaj  " & vbCrLf & _
        vbTab & vbTab & vbTab & "WHERE Tip = 'Utilaj electric'  " & vbCrLf & _
        vbTab & "END" & vbTab & " " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        "END "
        ' In the material branch, the delete covers every reference offer whose material links to
        ' the CAEN code, but the insert adds prices only for materials with an IndiceCAEN row that
        ' day. An offer without one loses its prefixed price and gets none. The labour branch
        ' deletes every PretManopera row under the prefix, for all labour items. Each equipment
        ' branch deletes only rows of its own Tip. The four IF blocks are separate tests, not ELSE
        ' branches, so if two of the names share one codCAEN, both of their blocks run.
        _NrLiniiAfectate = executeNonQuery(comanda)


        ' Uses the same branches as the overwrite variant, but prices tied to a price base survive
        ' the delete. A material price is kept when Link_BazaPret_Material holds its code on a row
        ' whose codMaterial equals the price's codMaterialOferta. A labour or equipment price is
        ' kept when Link_BazaPret_Manopera or Link_BazaPret_Utilaj holds its code for the same
        ' item. Each insert skips items that still have a price under this prefix, so a kept item
        ' gets no second price.
        comanda = "ALTER PROCEDURE [dbo].[reindexarePreturiReferintaPastrareBP] " & vbCrLf & _
        vbTab & "@Data datetime, " & vbCrLf & _
        vbTab & "@codCAEN int " & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "SET NOCOUNT ON; " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "DECLARE @codCAENManopera int " & vbCrLf & _
        vbTab & "DECLARE @codCAENUtilajTermic int " & vbCrLf & _
        vbTab & "DECLARE @codCAENUtilajElectric int " & vbCrLf & _
        vbTab & "DECLARE @codPret int" & vbTab & "  " & vbCrLf & _
        vbTab & "DECLARE @prefix int  " & vbCrLf & _
        vbTab & "DECLARE @indice90_92 FLOAT  " & vbCrLf & _
        vbTab & "DECLARE @indice92_97 FLOAT  " & vbCrLf & _
        vbTab & "DECLARE @indice97_2000 FLOAT " & vbTab & vbTab & " " & vbCrLf & _
        vbTab & "DECLARE @indiceCAEN FLOAT  " & vbCrLf & _
        vbTab & "DECLARE @valIndici FLOAT " & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "  " & vbCrLf & _
        vbTab & "-- se formateaza data sa fie de forma 01.ll.aaaa  " & vbCrLf & _
        vbTab & "SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' +   " & vbCrLf & _
        vbTab & vbTab & vbTab & "CAST(MONTH(@Data) as varchar) + '-01' as datetime)  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & "-- calcul prefix nou  " & vbCrLf & _
        vbTab & "SELECT TOP 1 @prefix = PrefixData FROM IndiceCAEN WHERE DATEDIFF(day,Data,@Data) = 0 " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "SELECT @codCAENManopera = codCAEN FROM CAEN WHERE Denumire = 'Manopera' " & vbCrLf & _
        vbTab & "SELECT @codCAENUtilajTermic = codCAEN FROM CAEN WHERE Denumire = 'Utilaj termic' " & vbCrLf & _
        vbTab & "SELECT @codCAENUtilajElectric = codCAEN FROM CAEN WHERE Denumire = 'Utilaj electric' " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codCAEN <> @codCAENManopera AND @codCAEN <> @codCAENUtilajTermic AND @codCAEN <> @codCAENUtilajElectric " & vbCrLf & _
        vbTab & "BEGIN " & vbCrLf & _
        vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "DELETE FROM PretMaterialOferta  " & vbCrLf & _
        vbTab & vbTab & "WHERE IndexPretReferinta = @prefix AND " & vbCrLf & _
        vbTab & vbTab & vbTab & "codMaterialOferta IN ( " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codMaterialOferta " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM (SELECT codMaterial, codMaterialOferta FROM MaterialeReferinta) Referinte INNER JOIN" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Link_MaterialTehnologic_CPSA LMTC ON Referinte.codMaterial = LMTC.codMaterial " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE LMTC.codCAEN = @codCAEN " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ") AND codPretMaterialOferta NOT IN ( " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codPretMaterialOferta  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM Link_BazaPret_Material " & vbTab & " " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codMaterial = PretMaterialOferta.codMaterialOferta) " & vbCrLf & _
        vbTab & vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = NULL  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPret = MAX(codPretMaterialOferta) FROM PretMaterialOferta   " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretMaterialOferta > 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = 50000000  " & vbCrLf & _
        vbTab & vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT codMaterialOferta, @codPret + (ROW_NUMBER() OVER(ORDER BY codMaterialOferta)),  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "@Data, 'lei', valori.val, @prefix  " & vbCrLf & _
        vbTab & vbTab & vbTab & "FROM MaterialeReferinta MR INNER JOIN (  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT MaterialTehnologic.codMaterial, Pret449 * ([90-92]*[92-97]*[97-2000]*Valoare)/100000000 as val   " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "FROM MaterialTehnologic INNER JOIN Link_MaterialTehnologic_CPSA ON " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN CPSA ON " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Link_MaterialTehnologic_CPSA.codCPSA = CPSA.codCPSA  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND Link_MaterialTehnologic_CPSA.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE DATEDIFF(day,IndiceCAEN.Data,@Data) = 0 AND CAEN.codCAEN = @codCAEN) valori ON  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "MR.codmaterial = valori.codMaterial   " & vbTab & vbTab & vbTab & vbTab & vbCrLf & _
        vbTab & vbTab & vbTab & "WHERE  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "codMaterialOferta NOT IN ( " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codMaterialOferta  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM PretMaterialOferta  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE IndexPretReferinta = @prefix) " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & "END " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codCAEN = @codCAENManopera  " & vbCrLf & _
        vbTab & "BEGIN" & vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "DELETE FROM PretManopera " & vbCrLf & _
        vbTab & vbTab & "WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
        vbTab & vbTab & vbTab & "codPretManopera NOT IN ( " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codPretManopera  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM Link_BazaPret_Manopera " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codManopera = PretManopera.codManopera) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
        vbTab & vbTab & "FROM CAEN  " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN " & vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "SELECT @indiceCAEN = Valoare FROM IndiceCAEN   " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
        vbTab & " " & vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "-- se determina valoarea produsului indicilor  " & vbCrLf & _
        vbTab & vbTab & "SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
        vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = null " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPret = MAX(codPretManopera) FROM PretManopera   " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretManopera > 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = 50000000 " & vbTab & vbTab & " " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT Manopera.codManopera, @codPret + (ROW_NUMBER() OVER(ORDER BY Manopera.codManopera)), @Data,  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "'lei', Pret449 * @valIndici, @prefix  " & vbCrLf & _
        vbTab & vbTab & vbTab & "FROM Manopera  " & vbCrLf & _
        vbTab & vbTab & vbTab & "WHERE codManopera NOT IN (SELECT PretManopera.codManopera FROM PretManopera WHERE IndexPretReferinta = @prefix) " & vbCrLf & _
        vbTab & "END " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codCAEN = @codCAENUtilajTermic  " & vbCrLf & _
        vbTab & "BEGIN " & vbCrLf & _
        vbTab & vbTab & "SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
        vbTab & vbTab & "FROM CAEN  " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @indiceCAEN = Valoare  " & vbCrLf & _
        vbTab & vbTab & "FROM IndiceCAEN   " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "-- se determina valoarea produsului indicilor  " & vbCrLf & _
        vbTab & vbTab & "SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
        vbTab & " " & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "DELETE FROM PretUtilaj " & vbCrLf & _
        vbTab & vbTab & "WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
        vbTab & vbTab & vbTab & "codUtilaj IN (SELECT codUtilaj FROM Utilaj WHERE Tip='Utilaj termic') AND  " & vbCrLf & _
        vbTab & vbTab & vbTab & "codPretUtilaj NOT IN ( " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codPretUtilaj  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM Link_BazaPret_Utilaj " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codUtilaj = PretUtilaj.codUtilaj) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = NULL  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretUtilaj > 50000000  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT Utilaj.codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "Pret449 * @valIndici, @prefix " & vbCrLf & _
        vbTab & vbTab & vbTab & "FROM Utilaj  " & vbCrLf & _
        vbTab & vbTab & vbTab & "WHERE Tip = 'Utilaj termic' AND  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "codUtilaj NOT IN (SELECT codUtilaj FROM PretUtilaj WHERE IndexPretReferinta = @prefix) " & vbCrLf & _
        vbTab & "END " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codCAEN = @codCAENUtilajElectric " & vbCrLf & _
        vbTab & "BEGIN " & vbCrLf & _
        vbTab & vbTab & "SELECT @indice90_92 = [90-92], @indice92_97 = [92-97], @indice97_2000 = [97-2000]  " & vbCrLf & _
        vbTab & vbTab & "FROM CAEN  " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @indiceCAEN = Valoare  " & vbCrLf & _
        vbTab & vbTab & "FROM IndiceCAEN   " & vbCrLf & _
        vbTab & vbTab & "WHERE codCAEN = @codCAEN AND DATEDIFF(day, Data, @Data) = 0  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "-- se determina valoarea produsului indicilor  " & vbCrLf & _
        vbTab & vbTab & "SET @valIndici = (@indice90_92 * @indice92_97 * @indice97_2000 * @indiceCAEN)/100000000  " & vbCrLf & _
        vbTab & " " & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "DELETE FROM PretUtilaj " & vbCrLf & _
        vbTab & vbTab & "WHERE IndexPretReferinta = @prefix AND  " & vbCrLf & _
        vbTab & vbTab & vbTab & "codUtilaj IN (SELECT codUtilaj FROM Utilaj WHERE Tip='Utilaj electric')AND  " & vbCrLf & _
        vbTab & vbTab & vbTab & "codPretUtilaj NOT IN ( " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT codPretUtilaj  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM Link_BazaPret_Utilaj " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codUtilaj = PretUtilaj.codUtilaj) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SET @codPret = NULL  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj   " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretUtilaj > 50000000  " & vbCrLf & _
        "  " & vbCrLf & _
        vbTab & vbTab & "IF @codPret IS NULL  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = 50000000  " & vbCrLf & _
        vbTab & "  " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT Utilaj.codUtilaj, @codPret + (ROW_NUMBER() OVER(ORDER BY Utilaj.codUtilaj)), @data, 'lei',  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "Pret449 * @valIndici, @prefix  " & vbCrLf & _
        vbTab & vbTab & vbTab & "FROM Utilaj  " & vbCrLf & _
        vbTab & vbTab & vbTab & "WHERE Tip = 'Utilaj electric' AND  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "codUtilaj NOT IN (SELECT codUtilaj FROM PretUtilaj WHERE IndexPretReferinta = @prefix) " & vbCrLf & _
        vbTab & "END" & vbTab & " " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        "END "
        ' In the labour branch, suppose items 3 and 4 have prices under the prefix, and
        ' Link_BazaPret_Manopera holds item 3's price code for item 3. Then only item 4's price is
        ' deleted, and the insert, filtered by NOT IN on the prefix, adds a price for item 4
        ' alone. The delete runs before the indices are read, so a NULL factor still removes
        ' prices and inserts rows with a NULL Pret. This is the method's last statement, so
        ' _NrLiniiAfectate ends up holding this call's result.
        _NrLiniiAfectate = executeNonQuery(comanda)
    End Sub
End Class
