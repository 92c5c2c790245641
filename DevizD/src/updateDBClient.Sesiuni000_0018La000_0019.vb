' Installs stored procedures on the SQL Server database in two upgrade steps. Each step puts the
' T-SQL of one procedure at a time into sqlString and runs it with executeNonQuery, so every call
' overwrites the shared field _NrLiniiAfectate. The first step creates three procedures: one adds
' equipment prices, one adds an offer material with its partner, price and links, and one adds
' machine prices. The second step creates a procedure that adds a technological material with an
' offer, a price and an optional list entry. It then replaces the body of
' addMaterialOfertaListaAnexe. Most new keys are one more than the highest existing key from
' 50000000 up, and the first key in an empty range is 50000001.
Partial Public Class updateDBClient

    ''' <summary>
    ''' This upgrade step creates addPretEchipament, addOfertaMaterialListaResurse and
    ''' addPretUtilaj, in that order, each in its own batch.
    ''' </summary>
    Private Sub sesiunea_000_0018____000_0019_Galrilor_SProcsAddMatUtiLaListaAddEchip()
        ' sqlString holds one batch at a time, and each procedure text replaces the previous one
        ' once it has been sent. After this method returns, _NrLiniiAfectate holds only the value
        ' from the addPretUtilaj call. None of the three procedure bodies calls another, so their
        ' order here decides only which one is created first. addPretEchipament does not turn on
        ' SET NOCOUNT, so its single INSERT still reports a row count to whoever runs it. It
        ' stores @codEchipament and @codPartener exactly as passed, without looking either one up.
        Dim sqlString As String
        ' Each new codPretEchipament is the highest code already in 50000000..100000000 plus one,
        ' or 50000001 if that range is empty. For example, a maximum of 50000042 gives 50000043.
        ' Codes outside the range never affect the result.
        sqlString = "CREATE PROCEDURE [dbo].[addPretEchipament] " & vbCrLf & _
                    vbTab & "@Data datetime, " & vbCrLf & _
                    vbTab & "@Pret FLOAT, " & vbCrLf & _
                    vbTab & "@Moneda varchar(255), " & vbCrLf & _
                    vbTab & "@codPartener int, " & vbCrLf & _
                    vbTab & "@codEchipament int " & vbCrLf & _
                    "AS " & vbCrLf & _
                    "BEGIN " & vbCrLf & _
                    vbTab & "DECLARE @codPret int " & vbCrLf & _
                    vbTab & "SELECT @codPret = MAX(codPretEchipament) FROM PretEchipament " & vbCrLf & _
                    vbTab & "WHERE codPretEchipament BETWEEN 50000000 AND 100000000 " & vbCrLf & _
                    vbTab & "IF @codPret IS NULL " & vbCrLf & _
                    vbTab & vbTab & "SET @codPret = 50000001 " & vbCrLf & _
                    vbTab & "ELSE " & vbCrLf & _
                    vbTab & vbTab & "SET @codPret = @codPret + 1 " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & "INSERT INTO PretEchipament (codPretEchipament, codEchipament, codPartener, Data, Pret, Moneda) " & vbCrLf & _
                    vbTab & "VALUES(@codPret,@codEchipament, @codPartener, @Data, @Pret, @Moneda) " & vbCrLf & _
                    "END "
        ' In SQL Server, CREATE PROCEDURE must be the first statement of its batch, so each
        ' procedure is sent in its own executeNonQuery call. The CREATE fails on a database that
        ' already has a procedure with that name.
        _NrLiniiAfectate = executeNonQuery(sqlString)

        ' addOfertaMaterialListaResurse creates a Parteneri row only when @CodPartener is NULL. In
        ' that case @Judet is stored in Localitate, and the new code is used for the offer.
        sqlString = "CREATE PROCEDURE [dbo].[addOfertaMaterialListaResurse]  " & vbCrLf & _
                    vbTab & "@CodPartener int = NULL,  " & vbCrLf & _
                    vbTab & "@codMaterial int, " & vbCrLf & _
                    vbTab & "@Raport FLOAT, " & vbCrLf & _
                    vbTab & "@DenumirePartener varchar(255) = NULL,  " & vbCrLf & _
                    vbTab & "@Atribute varchar(255) = NULL,  " & vbCrLf & _
                    vbTab & "@Judet varchar(255) = null,  " & vbCrLf & _
                    vbTab & "@CodCAEN int,  " & vbCrLf & _
                    vbTab & "@CodCPSA int,  " & vbCrLf & _
                    vbTab & "@DenumireOferta varchar(255),  " & vbCrLf & _
                    vbTab & "@UM varchar(255),  " & vbCrLf & _
                    vbTab & "@CodEx varchar(255) = NULL,  " & vbCrLf & _
                    vbTab & "@Pret FLOAT,  " & vbCrLf & _
                    vbTab & "@Moneda varchar(255),  " & vbCrLf & _
                    vbTab & "@DataPret datetime  " & vbCrLf & _
                    "AS  " & vbCrLf & _
                    "BEGIN  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & "SET NOCOUNT ON;  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "DECLARE @codPNou int  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "    IF @CodPartener IS NULL  " & vbCrLf & _
                    vbTab & "BEGIN  " & vbCrLf & _
                    vbTab & vbTab & "SELECT @codPNou = MAX(codPartener) FROM Parteneri  " & vbCrLf & _
                    vbTab & vbTab & "IF @codPNou IS NULL OR @codPNou < 50000000  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SET @codPNou = 50000001  " & vbCrLf & _
                    vbTab & vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SET @codPNou = @codPNou + 1  " & vbCrLf & _
                    vbTab & vbTab & "SET @CodPartener = @codPNou  " & vbCrLf & _
                    vbTab & vbTab & "INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)  " & vbCrLf & _
                    vbTab & vbTab & "VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)  " & vbCrLf & _
                    vbTab & "END  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & "DECLARE @codMONou int  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & "SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta  " & vbCrLf & _
                    vbTab & "WHERE codMaterialOferta < 100000000  " & vbCrLf & _
                    vbTab & "IF @codMONou IS NULL OR @codMONou < 50000000  " & vbCrLf & _
                    vbTab & vbTab & "SET @codMONou = 50000001  " & vbCrLf & _
                    vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & "SET @codMONou = @codMONou + 1  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)  " & vbCrLf & _
                    vbTab & "VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM)  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & "INSERT INTO Link_MaterialOferta_CPSA (codCAEN, codCPSA, codMaterialOferta) " & vbCrLf & _
                    vbTab & "VALUES (@CodCAEN, @CodCPSA, @codMONou)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "DECLARE @codPMONou int  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta  " & vbCrLf & _
                    vbTab & "WHERE codPretMaterialOferta < 100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "IF @codPMONou IS NULL OR @codPMONou < 50000000  " & vbCrLf & _
                    vbTab & vbTab & "SET @codPMONou = 50000001  " & vbCrLf & _
                    vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & "SET @codPMONou = @codPMONou + 1  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret)  " & vbCrLf & _
                    vbTab & "VALUES (@codMONou, @codPMONou, @DataPret, @Moneda, @Pret)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial,codMaterialOferta,Raport) " & vbCrLf & _
                    vbTab & "VALUES(@codMaterial, @codMONou, @Raport) " & vbCrLf & _
                    "END  "
        ' Each offer key has its own rule. For a new partner, the code is MAX(codPartener) over
        ' the whole Parteneri table, with no upper bound. A maximum of 120 gives 50000001, and a
        ' maximum of 50000007 gives 50000008. Offer and offer-price codes take the maximum below
        ' 100000000, so a maximum of exactly 100000000 is left out here, though BETWEEN includes
        ' it elsewhere. A maximum below 50000000, for example 40, restarts at 50000001. The
        ' MaterialOferta row is inserted first. The CPSA link, the price row and the link with
        ' Raport all reuse @codMONou. SET NOCOUNT ON stops each of those inserts from returning a
        ' row-count message.
        _NrLiniiAfectate = executeNonQuery(sqlString)

        ' addPretUtilaj allocates codPretUtilaj with the same 50000000..100000000 rule as
        ' addPretEchipament, but over PretUtilaj.
        sqlString = "CREATE PROCEDURE [dbo].[addPretUtilaj] " & vbCrLf & _
                    vbTab & "@codUtilaj int, " & vbCrLf & _
                    vbTab & "@Data datetime, " & vbCrLf & _
                    vbTab & "@Pret FLOAT, " & vbCrLf & _
                    vbTab & "@Moneda varchar(255) " & vbCrLf & _
                    "AS " & vbCrLf & _
                    "BEGIN " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & "DECLARE @codPretNou int " & vbCrLf & _
                    vbTab & " " & vbCrLf & _
                    vbTab & "SELECT @codPretNou = MAX(codPretUtilaj) FROM PretUtilaj " & vbCrLf & _
                    vbTab & "WHERE codPretUtilaj BETWEEN 50000000 AND 100000000 " & vbCrLf & _
                    vbTab & " " & vbCrLf & _
                    vbTab & "IF @codPretNou IS NULL " & vbCrLf & _
                    vbTab & vbTab & "SET @codPretNou = 50000001 " & vbCrLf & _
                    vbTab & "ELSE " & vbCrLf & _
                    vbTab & vbTab & "SET @codPretNou = @codPretNou + 1 " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Pret, Moneda) " & vbCrLf & _
                    vbTab & "VALUES (@codUtilaj, @codPretNou, @Data, @Pret, @Moneda) " & vbCrLf & _
                    " " & vbCrLf & _
                    "END "
        ' Worked example: if PretUtilaj holds codes 12, 50000003 and 150000000, only 50000003
        ' falls inside the BETWEEN range. The new row therefore gets 50000004, and codes 12 and
        ' 150000000 are ignored. addPretUtilaj writes exactly one PretUtilaj row and stores
        ' @codUtilaj as given. Its parameters come in a different order from addPretEchipament,
        ' with the machine code first. Callers that pass values by position must use this order.
        _NrLiniiAfectate = executeNonQuery(sqlString)
    End Sub

    ''' <summary>
    ''' This upgrade step creates addMaterialTehnologicNouLista and then alters the existing
    ''' addMaterialOfertaListaAnexe.
    ''' </summary>
    Private Sub sesiunea_000_0019____000_0020_Galrilor_ModifSProcsAddMatUtiLaLista()
        ' addMaterialTehnologicNouLista first allocates codMaterial in the 50000000..100000000
        ' range and reads the three period columns of the CAEN row. It then takes the most recent
        ' IndiceCAEN value to work out Pret449. The MaterialTehnologic row must be inserted before
        ' Link_MaterialTehnologic_CPSA and the offer link, because both use the new @codMaterial.
        ' If any of the four index values is zero, the divisor becomes zero. Under default
        ' settings, SQL Server then stops the statement with a divide-by-zero error.
        Dim sqlString As String
        ' Pret449 is @Pret divided by the product of the three CAEN period columns and the latest
        ' IndiceCAEN Valoare (TOP 1 by Data DESC), all divided by 100000000. If all four values
        ' are 100, the divisor is 1 and Pret449 equals @Pret. With 200, 100, 100 and 150 the
        ' divisor is 3, so a @Pret of 300 gives a Pret449 of 100. If the CAEN row or its index is
        ' missing, the product is NULL, so Pret449 is stored as NULL.
        sqlString = "CREATE PROCEDURE [dbo].[addMaterialTehnologicNouLista]  " & vbCrLf & _
                    vbTab & "@Denumire varchar(255),  " & vbCrLf & _
                    vbTab & "@Pret FLOAT,  " & vbCrLf & _
                    vbTab & "@Moneda varchar(255),  " & vbCrLf & _
                    vbTab & "@Greutate FLOAT,  " & vbCrLf & _
                    vbTab & "@codCAEN int,  " & vbCrLf & _
                    vbTab & "@codCPSA int,  " & vbCrLf & _
                    vbTab & "@codLista int = NULL,  " & vbCrLf & _
                    vbTab & "@Raport FLOAT = NULL,  " & vbCrLf & _
                    vbTab & "@codEx varchar(255),  " & vbCrLf & _
                    vbTab & "@UM varchar(255)  " & vbCrLf & _
                    "AS  " & vbCrLf & _
                    "BEGIN  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & "SET NOCOUNT ON;  " & vbCrLf & _
                    "  " & vbCrLf & _
                    "    DECLARE @codMaterial int  " & vbCrLf & _
                    vbTab & "DECLARE @codMaterialOferta int  " & vbCrLf & _
                    vbTab & "DECLARE @codPretMaterialOferta int  " & vbCrLf & _
                    vbTab & "DECLARE @Pozitie int  " & vbCrLf & _
                    vbTab & "DECLARE @indice90_92 FLOAT " & vbCrLf & _
                    vbTab & "DECLARE @indice92_97 FLOAT " & vbCrLf & _
                    vbTab & "DECLARE @indice97_2000 FLOAT " & vbCrLf & _
                    vbTab & "DECLARE @indice2000_now FLOAT " & vbCrLf & _
                    vbTab & "DECLARE @pret449 FLOAT " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "SELECT @codMaterial = MAX(codMaterial)   " & vbCrLf & _
                    vbTab & "FROM MaterialTehnologic   " & vbCrLf & _
                    vbTab & "WHERE codMaterial BETWEEN 50000000 AND 100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "IF @codMaterial IS NULL  " & vbCrLf & _
                    vbTab & vbTab & "SET @codMaterial = 50000001  " & vbCrLf & _
                    vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & "SET @codMaterial = @codMaterial + 1  " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & "SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]  " & vbCrLf & _
                    vbTab & "FROM CAEN WHERE codCAEN = @codCAEN " & vbCrLf & _
                    vbTab & " " & vbCrLf & _
                    vbTab & "SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN " & vbCrLf & _
                    vbTab & "WHERE codCAEN = @codCAEN " & vbCrLf & _
                    vbTab & "ORDER BY Data DESC " & vbCrLf & _
                    vbTab & "SET @pret449 = @Pret/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000) " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & "INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449)  " & vbCrLf & _
                    vbTab & "VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA) " & vbCrLf & _
                    vbTab & "VALUES (@codMaterial, @codCAEN, @codCPSA) " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & "SELECT @codMaterialOferta = MAX(codMaterialOferta)   " & vbCrLf & _
                    vbTab & "FROM MaterialOferta  " & vbCrLf & _
                    vbTab & "WHERE codMaterialOferta BETWEEN 50000000 AND 100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "IF @codMaterialOferta IS NULL  " & vbCrLf & _
                    vbTab & vbTab & "SET @codMaterialOferta = 50000001  " & vbCrLf & _
                    vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & "SET @codMaterialOferta = @codMaterialOferta + 1  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "INSERT INTO MaterialOferta(codMaterialOferta, codPartener, Denumire, UM, codEx)  " & vbCrLf & _
                    vbTab & "VALUES (@codMaterialOferta, 10, @Denumire, @UM, @codEx)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta)   " & vbCrLf & _
                    vbTab & "FROM PretMaterialOferta  " & vbCrLf & _
                    vbTab & "WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "IF @codPretMaterialOferta IS NULL  " & vbCrLf & _
                    vbTab & vbTab & "SET @codPretMaterialOferta = 50000001  " & vbCrLf & _
                    vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & "SET @codPretMaterialOferta = @codPretMaterialOferta + 1  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret)  " & vbCrLf & _
                    vbTab & "VALUES (@codMaterialOferta, @codPretMaterialOferta, GETDATE(), @Moneda, @Pret)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)  " & vbCrLf & _
                    vbTab & "VALUES (@codMaterial, @codMaterialOferta, 1.0)  " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & "IF @codLista IS NOT NULL " & vbCrLf & _
                    vbTab & "BEGIN " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & "SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material  " & vbCrLf & _
                    vbTab & vbTab & "WHERE codListaResurse = @codLista  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & "IF @Pozitie IS NULL  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SET @Pozitie = 1  " & vbCrLf & _
                    vbTab & vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SET @Pozitie = @Pozitie + 1  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & "INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)  " & vbCrLf & _
                    vbTab & vbTab & "VALUES (@codLista, @codMaterial, @Pozitie, @Raport)  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & "DECLARE @tipLista int  " & vbCrLf & _
                    vbTab & vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & "SELECT @tipLista = Tip FROM ListaResurse  " & vbCrLf & _
                    vbTab & vbTab & "WHERE codListaResurse = @codLista  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & "IF @tipLista = 0  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista  " & vbCrLf & _
                    vbTab & "END " & vbCrLf & _
                    "  " & vbCrLf & _
                    "END  "
        ' The offer created here is always booked under partner code 10. Its price is dated
        ' GETDATE() rather than taken from a parameter, and it is linked to the new material with
        ' Raport 1.0. The list step runs only when @codLista is given. The new Pozitie is one past
        ' the highest in that list, so positions 1, 2 and 5 give 6, and an empty list gives 1.
        ' @Raport may stay NULL and is stored that way. Only a list whose Tip is 0 is changed, to
        ' 1. Lists with any other Tip keep their value.
        _NrLiniiAfectate = executeNonQuery(sqlString)

        ' ALTER PROCEDURE replaces the body of addMaterialOfertaListaAnexe, so that procedure must
        ' already exist in the database. Like CREATE, ALTER must start its own batch, which is why
        ' it is sent through a separate executeNonQuery call.
        sqlString = "ALTER PROCEDURE [dbo].[addMaterialOfertaListaAnexe]  " & vbCrLf & _
                    vbTab & "@codLista int = null,  " & vbCrLf & _
                    vbTab & "@codMaterialOferta int,  " & vbCrLf & _
                    vbTab & "@codPretMaterialOferta int,  " & vbCrLf & _
                    vbTab & "@denumMaterialOferta varchar(255),  " & vbCrLf & _
                    vbTab & "@Greutate FLOAT,  " & vbCrLf & _
                    vbTab & "@codEx varchar(255),  " & vbCrLf & _
                    vbTab & "@raportMaterialLista FLOAT = null " & vbCrLf & _
                    "AS " & vbCrLf & _
                    "BEGIN  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & "SET NOCOUNT ON;  " & vbCrLf & _
                    vbTab & "DECLARE @tipLista int  " & vbCrLf & _
                    vbTab & "DECLARE @codMaterial int  " & vbCrLf & _
                    vbTab & "DECLARE @UM varchar(255)  " & vbCrLf & _
                    vbTab & "DECLARE @Pozitie int  " & vbCrLf & _
                    vbTab & "DECLARE @codCAEN int  " & vbCrLf & _
                    vbTab & "DECLARE @codCPSA int  " & vbCrLf & _
                    vbTab & "DECLARE @indice90_92 FLOAT " & vbCrLf & _
                    vbTab & "DECLARE @indice92_97 FLOAT " & vbCrLf & _
                    vbTab & "DECLARE @indice97_2000 FLOAT " & vbCrLf & _
                    vbTab & "DECLARE @indice2000_now FLOAT " & vbCrLf & _
                    vbTab & "DECLARE @pret449 FLOAT " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & "SELECT @tipLista = tip FROM ListaResurse WHERE codListaResurse = @codLista  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & "IF @tipLista = 0 OR @tipLista = 1  " & vbCrLf & _
                    vbTab & "BEGIN  " & vbCrLf & _
                    vbTab & vbTab & "SELECT @codMaterial = codMaterial FROM MaterialTehnologic   " & vbCrLf & _
                    vbTab & vbTab & "WHERE Denumire = @denumMaterialOferta  " & vbCrLf & _
                    vbTab & "      " & vbCrLf & _
                    vbTab & vbTab & "IF @codMaterial IS NOT NULL  " & vbCrLf & _
                    vbTab & vbTab & "BEGIN  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "IF NOT EXISTS(  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT * FROM Link_MaterialTehnologic_MaterialOferta   " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codMaterial=@codMaterial AND codMaterialOferta = @codMaterialOferta  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ")  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "VALUES (@codMaterial, @codMaterialOferta, 1.0)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "IF @codLista IS NOT NULL " & vbCrLf & _
                    vbTab & vbTab & vbTab & "BEGIN " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "IF NOT EXISTS (  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT * FROM Link_ListaResurse_Material  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codMaterial = @codMaterial AND codListaResurse = @codLista  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ")  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "BEGIN  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE codListaResurse = @codLista  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "IF @Pozitie IS NULL  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SET @Pozitie = 1  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "ELSE" & vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SET @Pozitie = @Pozitie + 1  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista)  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "END  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "END" & vbTab & " " & vbCrLf & _
                    vbTab & vbTab & "END  " & vbCrLf & _
                    vbTab & vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & "BEGIN  " & vbCrLf & _
                    vbTab & vbTab & vbTab & " " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- obtinerea codurilor CAEN si CPSA  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT @codCAEN = codCAEN FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "IF @codCAEN IS NULL  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "BEGIN  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SET @codCAEN = 0  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SET @codCPSA = 0  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "END  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "BEGIN  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SELECT @codCPSA = codCPSA FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = @codMaterialOferta  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "IF @codCPSA IS NULL  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT TOP 1 @codCPSA = codCPSA FROM CPSA WHERE codCAEN = @codCAEN  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "END  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- crearea unui material oferta la partenerul pret de referinta  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "DECLARE @codMaterialOfertaReferinta int  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "DECLARE @codPretMaterialOfertaReferinta int  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT @codMaterialOfertaReferinta = MAX(codMaterialOferta) FROM MaterialOferta  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "WHERE codMaterialOferta BETWEEN 50000000 AND 100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "IF @codMaterialOfertaReferinta IS NULL  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SET @codMaterialOfertaReferinta = 50000001  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SET @codMaterialOfertaReferinta = @codMaterialOfertaReferinta + 1  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "INSERT INTO MaterialOferta (codMaterialOferta, codEx, codPartener, Denumire, UM)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "VALUES (@codMaterialOfertaReferinta, @codEx, 10, @denumMaterialOferta, @UM)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- adaugarea unui pret pentru materialul oferta creat  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT @codPretMaterialOfertaReferinta = MAX(codPretMaterialOferta) FROM PretMaterialOferta  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "IF @codPretMaterialOfertaReferinta IS NULL  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SET @codPretMaterialOfertaReferinta = 50000001  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SET @codPretMaterialOfertaReferinta = @codPretMaterialOfertaReferinta + 1  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "DECLARE @Data datetime  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "DECLARE @Moneda varchar(255)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "DECLARE @Pret FLOAT  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT @Data = Data, @Moneda = Moneda, @Pret = Pret FROM PretMaterialOferta WHERE codPretMaterialOferta = @codPretMaterialOferta  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "VALUES (@codMaterialOfertaReferinta, @codPretMaterialOfertaReferinta, @Data, @Moneda, @Pret)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- adaugarea materialului oferta de la referinta la CAEN\CPSA  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "INSERT INTO Link_MaterialOferta_CPSA (codMaterialOferta, codCAEN, codCPSA)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "VALUES (@codMaterialOfertaReferinta, @codCAEN, @codCPSA)  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- adaugare material tehnologic   " & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- obtinere UM  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT @UM = UM FROM MaterialOferta WHERE codMaterialOferta = @codMaterialOferta  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT @codMaterial = MAX(codMaterial) FROM MaterialTehnologic  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "WHERE codMaterial BETWEEN 50000000 AND 100000000  " & vbCrLf & _
                    "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "IF @codMaterial IS NULL  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SET @codMaterial = 50000001  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SET @codMaterial = @codMaterial + 1  " & vbCrLf & _
                    vbTab & " " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "FROM CAEN WHERE codCAEN = @codCAEN " & vbCrLf & _
                    vbTab & vbTab & vbTab & " " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN " & vbCrLf & _
                    vbTab & vbTab & vbTab & "WHERE codCAEN = @codCAEN " & vbCrLf & _
                    vbTab & vbTab & vbTab & "ORDER BY Data DESC " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SET @pret449 = @Pret/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000) " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & vbTab & vbTab & "INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, Greutate, UM, Pret449)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "VALUES (@codMaterial, @codEx, @denumMaterialOferta, @Greutate, @UM, @Pret449)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- inserarea conexiunii intre material tehnologic si material oferta  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "VALUES (@codMaterial, @codMaterialOferta, 1.0)  " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- inregistrarea mat tehn la un caen si un cpsa  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "VALUES (@codMaterial, @codCAEN, @codCPSA) " & vbCrLf & _
                    " " & vbCrLf & _
                    vbTab & vbTab & vbTab & "-- adaugarea conexiunii dintre materialul oferta (de la partenerul pret referinta) si materialul tehnologic  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "VALUES (@codMaterial, @codMaterialOfertaReferinta, 1.0)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & " " & vbCrLf & _
                    vbTab & vbTab & vbTab & "IF @codLista IS NOT NULL " & vbCrLf & _
                    vbTab & vbTab & vbTab & "BEGIN " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "-- adaugarea materialului tehnologic la lista de resurse  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "WHERE codListaResurse = @codLista  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "IF @Pozitie IS NULL  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SET @Pozitie = 1  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "ELSE  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SET @Pozitie = @Pozitie + 1  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "VALUES (@codLista, @codMaterial, @Pozitie, @raportMaterialLista)  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "END " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & "END  " & vbCrLf & _
                    vbTab & vbTab & " " & vbCrLf & _
                    vbTab & vbTab & "IF @codLista IS NOT NULL " & vbCrLf & _
                    vbTab & vbTab & "BEGIN " & vbCrLf & _
                    vbTab & vbTab & vbTab & "SELECT @tipLista = Tip FROM ListaResurse  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "WHERE codListaResurse = @codLista  " & vbCrLf & _
                    vbTab & "  " & vbCrLf & _
                    vbTab & vbTab & vbTab & "IF @tipLista = 0  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista  " & vbCrLf & _
                    vbTab & vbTab & "END " & vbCrLf & _
                    vbTab & "END  " & vbCrLf & _
                    "END "
        ' The altered body acts only when the list's Tip is 0 or 1. A NULL or unknown @codLista
        ' leaves @tipLista NULL, so nothing is written at all. A technological material whose
        ' Denumire matches is reused; if several match, one of them is picked with no defined
        ' order. That material gets the offer link and a list position, each only if missing.
        ' Otherwise, CAEN and CPSA fall back to 0 and 0, or to the first CPSA of the CAEN. The
        ' code then copies the offer and its price under partner 10. It creates a material priced
        ' from the copied price and links it to both offers and the list.
        _NrLiniiAfectate = executeNonQuery(sqlString)
    End Sub

End Class
