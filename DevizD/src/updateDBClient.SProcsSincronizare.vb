' Upgrades a client database by altering or creating stored procedures that insert partners,
' offers, materials, labour and machinery, together with their price rows. The single method
' builds each procedure's T-SQL text in one shared string and passes it to executeNonQuery one
' procedure at a time, in a fixed order. Each call's count is stored in _NrLiniiAfectate. The
' first six scripts are ALTER PROCEDURE, so those procedures must already exist. The last four are
' CREATE PROCEDURE, so they must not exist yet, or that statement fails. New codes are largely
' chosen by reading a current maximum and adding one, with 50000001 as the start when nothing
' suitable is found.
Imports System.Data.SqlClient
Partial Public Class updateDBClient

#Region "Sesiunea 0035-0036"

    ' Modif in v. 493: 01.11.2011
    Private Sub sesiunea_000_0035____000_0036_Galrilor_SProcs_Sincronizare()
        ' Reused for every script below, and each assignment replaces the previous text
        ' completely, so a script has to be sent before the next assignment overwrites it.
        Dim strSQL As String

        ' adaugaPartener picks the partner code as the table-wide maximum plus one. A maximum
        ' below 50000000, or an empty table, restarts the count at 50000001. For example, a
        ' maximum of 1200 gives 50000001 and a maximum of 50000007 gives 50000008. Only Denumire
        ' and Atribute are required, and Localitate falls back to 'necunoscut'. The code is
        ' returned by the final SELECT as a one-row result set, not through an output parameter.
        strSQL = "ALTER PROCEDURE [dbo].[adaugaPartener]  " & vbCrLf & _
"   @Denumire varchar(255), " & vbCrLf & _
"   @Atribute varchar(255), " & vbCrLf & _
"   @Adresa varchar(255) = null, " & vbCrLf & _
"   @Banca varchar(255) = null, " & vbCrLf & _
"   @CNPContact varchar(255) = null, " & vbCrLf & _
"   @CodFiscal varchar(255) = null, " & vbCrLf & _
"   @CodPostal varchar(255) = null, " & vbCrLf & _
"   @Cont varchar(255) = null, " & vbCrLf & _
"   @Contact varchar(255) = null, " & vbCrLf & _
"   @Email varchar(255) = null, " & vbCrLf & _
"   @Fax varchar(255) = null, " & vbCrLf & _
"   @Localitate varchar(255) = 'necunoscut', " & vbCrLf & _
"   @Mobil varchar(255) = null, " & vbCrLf & _
"   @RegCom varchar(255) = null, " & vbCrLf & _
"   @Telefon varchar(255) = null " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"-- SET NOCOUNT ON added to prevent extra result sets from " & vbCrLf & _
"-- interfering with SELECT statements. " & vbCrLf & _
"SET NOCOUNT ON; " & vbCrLf & _
"DECLARE @CodNou INT " & vbCrLf & _
"SELECT @CodNou = max(CodPartener) from parteneri " & vbCrLf & _
"if @CodNou IS NULL OR @CodNou < 50000000 " & vbCrLf & _
"   SET @CodNou = 50000001 " & vbCrLf & _
"Else " & vbCrLf & _
"SET @CodNou = @CodNou + 1 " & vbCrLf & _
"INSERT INTO Parteneri  " & vbCrLf & _
"   (CodPartener,Denumire,Atribute,Adresa,Banca,CNPContact,CodFiscal,CodPostal, " & vbCrLf & _
"   Cont, Contact, Email, Fax, Localitate, Mobil, RegCom, Telefon " & vbCrLf & _
"   ) " & vbCrLf & _
"VALUES " & vbCrLf & _
"   (@CodNou,@Denumire,@Atribute,@Adresa,@Banca,@CNPContact,@CodFiscal,@CodPostal, " & vbCrLf & _
"   @Cont,@Contact,@Email,@Fax,@Localitate,@Mobil,@RegCom,@Telefon " & vbCrLf & _
"   ) " & vbCrLf & _
"	SELECT @CodNou" & vbCrLf & _
"End "
        ' In T-SQL a CREATE or ALTER PROCEDURE must be the only statement in its batch, which is
        ' why each procedure goes through its own executeNonQuery call. _NrLiniiAfectate is
        ' overwritten by every call, so only the last call's value remains when the method ends.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Builds addMaterialTehnologicNouLista, which starts from an entered price and derives the
        ' stored base price Pret449. The divisor is the product of the CAEN row's three period
        ' indices and the newest IndiceCAEN value for that code, divided by 100000000. With all
        ' four indices at 100 the divisor is 1, so Pret449 equals the lei price. With 200, 100,
        ' 100, 100 the divisor is 2, so a 500 lei price gives 250. When LOWER(@Moneda) is 'euro',
        ' the price is first multiplied by the CursEuro rate of the latest date not after today.
        strSQL = "ALTER PROCEDURE [dbo].[addMaterialTehnologicNouLista]    " & vbCrLf & _
"	@Denumire varchar(255),    " & vbCrLf & _
"	@Pret FLOAT,    " & vbCrLf & _
"	@Moneda varchar(255),    " & vbCrLf & _
"	@Greutate FLOAT,    " & vbCrLf & _
"	@codCAEN int,    " & vbCrLf & _
"	@codCPSA int,    " & vbCrLf & _
"	@codLista int = NULL,    " & vbCrLf & _
"	@Raport FLOAT = NULL,    " & vbCrLf & _
"	@codEx varchar(255),    " & vbCrLf & _
"	@UM varchar(255)    " & vbCrLf & _
"AS    " & vbCrLf & _
"BEGIN    " & vbCrLf & _
"	    " & vbCrLf & _
"	SET NOCOUNT ON;    " & vbCrLf & _
"    " & vbCrLf & _
"    DECLARE @codMaterial int    " & vbCrLf & _
"	DECLARE @codMaterialOferta int    " & vbCrLf & _
"	DECLARE @codPretMaterialOferta int    " & vbCrLf & _
"	DECLARE @Pozitie int    " & vbCrLf & _
"	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
"	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
"	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
"	DECLARE @pret449 FLOAT   " & vbCrLf & _
"    DECLARE @DataPretRef datetime   " & vbCrLf & _
"	DECLARE @PretLei FLOAT " & vbCrLf & _
"	DECLARE @cursEuro FLOAT " & vbCrLf & _
"    " & vbCrLf & _
"	SELECT @codMaterial = MAX(codMaterial)     " & vbCrLf & _
"	FROM MaterialTehnologic     " & vbCrLf & _
"	WHERE codMaterial BETWEEN 50000000 AND 100000000    " & vbCrLf & _
"    " & vbCrLf & _
"	IF @codMaterial IS NULL    " & vbCrLf & _
"		SET @codMaterial = 50000001    " & vbCrLf & _
"	ELSE    " & vbCrLf & _
"		SET @codMaterial = @codMaterial + 1    " & vbCrLf & _
"   " & vbCrLf & _
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]    " & vbCrLf & _
"	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
"	   " & vbCrLf & _
"	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
"	WHERE codCAEN = @codCAEN   " & vbCrLf & _
"	ORDER BY Data DESC   " & vbCrLf & _
"	 " & vbCrLf & _
"	SET @PretLei = @Pret " & vbCrLf & _
"	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
"				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf & _
"				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
" " & vbCrLf & _
"		SET @PretLei = @PretLei * @cursEuro " & vbCrLf & _
"	END " & vbCrLf & _
"	SET @pret449 = @PretLei/( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)   " & vbCrLf & _
"   " & vbCrLf & _
"	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449)    " & vbCrLf & _
"	VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449)    " & vbCrLf & _
"    " & vbCrLf & _
"	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
"	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
"   " & vbCrLf & _
"	SELECT @codMaterialOferta = MAX(codMaterialOferta)     " & vbCrLf & _
"	FROM MaterialOferta    " & vbCrLf & _
"	WHERE codMaterialOferta BETWEEN 50000000 AND 100000000    " & vbCrLf & _
"    " & vbCrLf & _
"	IF @codMaterialOferta IS NULL    " & vbCrLf & _
"		SET @codMaterialOferta = 50000001    " & vbCrLf & _
"	ELSE    " & vbCrLf & _
"		SET @codMaterialOferta = @codMaterialOferta + 1    " & vbCrLf & _
"    " & vbCrLf & _
"	INSERT INTO MaterialOferta(codMaterialOferta, codPartener, Denumire, UM, codEx)    " & vbCrLf & _
"	VALUES (@codMaterialOferta, 10, @Denumire, @UM, @codEx)    " & vbCrLf & _
"    " & vbCrLf & _
"	SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta)     " & vbCrLf & _
"	FROM PretMaterialOferta    " & vbCrLf & _
"	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000    " & vbCrLf & _
"    " & vbCrLf & _
"	IF @codPretMaterialOferta IS NULL    " & vbCrLf & _
"		SET @codPretMaterialOferta = 50000001    " & vbCrLf & _
"	ELSE    " & vbCrLf & _
"		SET @codPretMaterialOferta = @codPretMaterialOferta + 1    " & vbCrLf & _
"	  " & vbCrLf & _
"	DECLARE @prefixPretRef int  " & vbCrLf & _
"  " & vbCrLf & _
"    SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune   " & vbCrLf & _
"	INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)    " & vbCrLf & _
"	VALUES (@codMaterialOferta, @codPretMaterialOferta, @DataPretRef, @Moneda, @Pret, @prefixPretRef)    " & vbCrLf & _
"    " & vbCrLf & _
"	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbCrLf & _
"	VALUES (@codMaterial, @codMaterialOferta, 1.0)    " & vbCrLf & _
"" & vbCrLf & _
"	INSERT INTO MaterialeReferinta (codMaterial, codMaterialOferta)" & vbCrLf & _
"	VALUES (@codMaterial, @codMaterialOferta)" & vbCrLf & _
"   " & vbCrLf & _
"	IF @codLista IS NOT NULL   " & vbCrLf & _
"	BEGIN   " & vbCrLf & _
"    " & vbCrLf & _
"		SELECT @Pozitie = MAX(Pozitie) FROM Link_ListaResurse_Material    " & vbCrLf & _
"		WHERE codListaResurse = @codLista    " & vbCrLf & _
"	    " & vbCrLf & _
"		IF @Pozitie IS NULL    " & vbCrLf & _
"			SET @Pozitie = 1    " & vbCrLf & _
"		ELSE    " & vbCrLf & _
"			SET @Pozitie = @Pozitie + 1    " & vbCrLf & _
"	    " & vbCrLf & _
"		INSERT INTO Link_ListaResurse_Material (codListaResurse, codMaterial, Pozitie, Raport)    " & vbCrLf & _
"		VALUES (@codLista, @codMaterial, @Pozitie, @Raport)    " & vbCrLf & _
"	    " & vbCrLf & _
"		DECLARE @tipLista int    " & vbCrLf & _
"		    " & vbCrLf & _
"		SELECT @tipLista = Tip FROM ListaResurse    " & vbCrLf & _
"		WHERE codListaResurse = @codLista    " & vbCrLf & _
"	    " & vbCrLf & _
"		IF @tipLista = 0    " & vbCrLf & _
"			UPDATE ListaResurse SET Tip = 1 WHERE codListaResurse = @codLista    " & vbCrLf & _
"	END   " & vbCrLf & _
"" & vbCrLf & _
"	SELECT @codMaterial" & vbCrLf & _
"    " & vbCrLf & _
"END   "
        ' The script sent here writes its rows in this order: the MaterialTehnologic row, its
        ' CAEN/CPSA link, a MaterialOferta row fixed to partner code 10, a PretMaterialOferta row
        ' dated Versiune.DataPretRef with its prefixPretRef, a link with Raport 1.0, and a
        ' MaterialeReferinta row. Each code is the maximum inside 50000000–100000000 plus one.
        ' Only when @codLista is given is the material appended to that list, at the next Pozitie
        ' (1 for an empty list), and a list with Tip 0 is switched to 1. The price row stores the
        ' caller's @Pret and @Moneda unconverted.
        _NrLiniiAfectate = executeNonQuery(strSQL)


        ' Builds adaugaOferta, which files a supplier offer and returns the partner code. A given
        ' @CodPartener is used as is. Otherwise a partner with the same Denumire is reused, and
        ' when several rows match, the variable assignment keeps the value from one of them. With
        ' no match, a partner is created from the name, Atribute and @Judet (stored as
        ' Localitate), using the same code rule as adaugaPartener.
        strSQL = "ALTER PROCEDURE [dbo].[adaugaOferta]  " & vbCrLf & _
"	@CodPartener int = NULL,  " & vbCrLf & _
"	@DenumirePartener varchar(255) = NULL,  " & vbCrLf & _
"	@Atribute varchar(255) = NULL,  " & vbCrLf & _
"	@Judet varchar(255) = null,  " & vbCrLf & _
"	@CodCAEN int,  " & vbCrLf & _
"	@CodCPSA int,  " & vbCrLf & _
"	@DenumireOferta varchar(255),  " & vbCrLf & _
"	@UM varchar(255),  " & vbCrLf & _
"	@CodEx varchar(255) = NULL,  " & vbCrLf & _
"	@Pret FLOAT,  " & vbCrLf & _
"	@Moneda varchar(255),  " & vbCrLf & _
"	@DataPret datetime  " & vbCrLf & _
"AS  " & vbCrLf & _
"BEGIN  " & vbCrLf & _
"	  " & vbCrLf & _
"	SET NOCOUNT ON;  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @codPNou int  " & vbCrLf & _
"  " & vbCrLf & _
"    IF @CodPartener IS NULL  " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		IF EXISTS(SELECT * FROM Parteneri WHERE Denumire=@DenumirePartener)" & vbCrLf & _
"		BEGIN" & vbCrLf & _
"			SELECT @codPartener = codPartener FROM Parteneri WHERE Denumire = @DenumirePartener" & vbCrLf & _
"		END " & vbCrLf & _
"		ELSE" & vbCrLf & _
"		BEGIN" & vbCrLf & _
"			SELECT @codPNou = MAX(codPartener) FROM Parteneri  " & vbCrLf & _
"			IF @codPNou IS NULL OR @codPNou < 50000000  " & vbCrLf & _
"				SET @codPNou = 50000001  " & vbCrLf & _
"			ELSE  " & vbCrLf & _
"				SET @codPNou = @codPNou + 1  " & vbCrLf & _
"			SET @CodPartener = @codPNou  " & vbCrLf & _
"			INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)  " & vbCrLf & _
"			VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)  " & vbCrLf & _
"		END" & vbCrLf & _
"	END  " & vbCrLf & _
"	  " & vbCrLf & _
"	DECLARE @codMONou int  " & vbCrLf & _
"	  " & vbCrLf & _
"	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta  " & vbCrLf & _
"	IF @codMONou IS NULL OR @codMONou < 50000000  " & vbCrLf & _
"		SET @codMONou = 50000001  " & vbCrLf & _
"	ELSE  " & vbCrLf & _
"		SET @codMONou = @codMONou + 1  " & vbCrLf & _
"  " & vbCrLf & _
"	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)  " & vbCrLf & _
"	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM)  " & vbCrLf & _
"	  " & vbCrLf & _
"	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " & vbCrLf & _
"	VALUES (@CodCAEN, @CodCPSA, @codMONou)  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @codPMONou int  " & vbCrLf & _
"  " & vbCrLf & _
"	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta  " & vbCrLf & _
"	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000  " & vbCrLf & _
"  " & vbCrLf & _
"	IF @codPMONou IS NULL  " & vbCrLf & _
"		SET @codPMONou = 50000001  " & vbCrLf & _
"	ELSE  " & vbCrLf & _
"		SET @codPMONou = @codPMONou + 1  " & vbCrLf & _
"  " & vbCrLf & _
"	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
"	VALUES (@codMONou, @codPMONou, @DataPret, @Moneda, @Pret, 0)  " & vbCrLf & _
"  " & vbCrLf & _
"	SELECT @codPartener  " & vbCrLf & _
"END  "
        ' The offer code uses the table-wide maximum with the below-50000000 restart. The price
        ' code is instead the maximum inside 50000000–100000000 plus one, or 50000001 when that
        ' range is empty. The price row takes @DataPret and IndexPretReferinta 0, and the offer is
        ' linked to the given CAEN and CPSA codes. The result set holds the partner code, not the
        ' offer code, which is where adaugaOfertaIntoarceCodOferta differs.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Builds adaugaPretMaterialOferta, which adds one more dated price, with a DataMax, to an
        ' existing offer and returns the new price code. The price code follows the in-range
        ' maximum plus one rule, so if 50000041 is the highest code in range, the new row gets
        ' 50000042. IndexPretReferinta is 0, as it is for every price row in this method whose
        ' date comes from the caller.
        strSQL = "ALTER PROCEDURE [dbo].[adaugaPretMaterialOferta]  " & vbCrLf & _
"	@codMaterialOferta int,  " & vbCrLf & _
"	@Pret FLOAT,  " & vbCrLf & _
"	@Data datetime,  " & vbCrLf & _
"	@DataMax datetime,  " & vbCrLf & _
"	@Moneda varchar(255)  " & vbCrLf & _
"AS  " & vbCrLf & _
"BEGIN  " & vbCrLf & _
"	  " & vbCrLf & _
"	SET NOCOUNT ON;  " & vbCrLf & _
"  " & vbCrLf & _
"    DECLARE @codPMONou int  " & vbCrLf & _
"	  " & vbCrLf & _
"	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta  " & vbCrLf & _
"	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000  " & vbCrLf & _
"  " & vbCrLf & _
"	IF @codPMONou IS NULL " & vbCrLf & _
"		SET @codPMONou = 50000001  " & vbCrLf & _
"	ELSE  " & vbCrLf & _
"		SET @codPMONou = @codPMONou + 1  " & vbCrLf & _
"  " & vbCrLf & _
"	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, DataMax, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
"	VALUES (@codMaterialOferta, @codPMONou, @Data, @DataMax, @Moneda, @Pret, 0)  " & vbCrLf & _
"" & vbCrLf & _
"	SELECT @codPMONou" & vbCrLf & _
"  " & vbCrLf & _
"END "
        _NrLiniiAfectate = executeNonQuery(strSQL)


        ' Builds addPretManopera, which adds a dated labour price and returns its code. Its filter
        ' has only a lower bound, codPretManopera > 50000000, so codes above 100000000 also take
        ' part in the maximum, while 50000000 itself does not.
        strSQL = "ALTER PROCEDURE [dbo].[addPretManopera] " & vbCrLf & _
"	@codManopera int, " & vbCrLf & _
"	@Data datetime, " & vbCrLf & _
"	@Moneda varchar(255), " & vbCrLf & _
"	@Pret FLOAT " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
" " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
"	 " & vbCrLf & _
"	DECLARE @codPretNou int " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codPretNou = MAX(codPretManopera) FROM PretManopera " & vbCrLf & _
"	WHERE codPretManopera > 50000000 " & vbCrLf & _
"	 " & vbCrLf & _
"	IF @codPretNou IS NULL " & vbCrLf & _
"		SET @codPretNou = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codPretNou = @codPretNou + 1 " & vbCrLf & _
" " & vbCrLf & _
"	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
"	VALUES ( @codManopera, @codPretNou, @Data, @Moneda, @Pret, 0) " & vbCrLf & _
"" & vbCrLf & _
"	SELECT @codPretNou" & vbCrLf & _
" " & vbCrLf & _
"END "
        ' The caller supplies no price key, so the returned code is how it learns which
        ' PretManopera row was written.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Builds addPretUtilaj, the machinery counterpart of addPretManopera: the next code within
        ' 50000000–100000000, IndexPretReferinta 0, and the new code returned. Its parameters list
        ' Pret before Moneda, which matters to callers that pass them by position.
        strSQL = "ALTER PROCEDURE [dbo].[addPretUtilaj]  " & vbCrLf & _
"	@codUtilaj int,  " & vbCrLf & _
"	@Data datetime,  " & vbCrLf & _
"	@Pret FLOAT,  " & vbCrLf & _
"	@Moneda varchar(255)  " & vbCrLf & _
"AS  " & vbCrLf & _
"BEGIN  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @codPretNou int  " & vbCrLf & _
"	  " & vbCrLf & _
"	SELECT @codPretNou = MAX(codPretUtilaj) FROM PretUtilaj  " & vbCrLf & _
"	WHERE codPretUtilaj BETWEEN 50000000 AND 100000000  " & vbCrLf & _
"	  " & vbCrLf & _
"	IF @codPretNou IS NULL  " & vbCrLf & _
"		SET @codPretNou = 50000001  " & vbCrLf & _
"	ELSE  " & vbCrLf & _
"		SET @codPretNou = @codPretNou + 1  " & vbCrLf & _
"  " & vbCrLf & _
"	INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Pret, Moneda, IndexPretReferinta)  " & vbCrLf & _
"	VALUES (@codUtilaj, @codPretNou, @Data, @Pret, @Moneda, 0)  " & vbCrLf & _
"  " & vbCrLf & _
"	SELECT @codPretNou" & vbCrLf & _
"" & vbCrLf & _
"END  "
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Created rather than altered, with the same body as adaugaOferta apart from two points.
        ' @Judet defaults to 'necunoscut' instead of NULL, so a partner created without a county
        ' gets that Localitate. The final SELECT returns the new offer code @codMONou, which is
        ' the value adaugaPretMaterialOferta expects as @codMaterialOferta.
        strSQL = "CREATE PROCEDURE [dbo].[adaugaOfertaIntoarceCodOferta]  " & vbCrLf & _
"	@CodPartener int = NULL,  " & vbCrLf & _
"	@DenumirePartener varchar(255) = NULL,  " & vbCrLf & _
"	@Atribute varchar(255) = NULL,  " & vbCrLf & _
"	@Judet varchar(255) = 'necunoscut',  " & vbCrLf & _
"	@CodCAEN int,  " & vbCrLf & _
"	@CodCPSA int,  " & vbCrLf & _
"	@DenumireOferta varchar(255),  " & vbCrLf & _
"	@UM varchar(255),  " & vbCrLf & _
"	@CodEx varchar(255) = NULL,  " & vbCrLf & _
"	@Pret FLOAT,  " & vbCrLf & _
"	@Moneda varchar(255),  " & vbCrLf & _
"	@DataPret datetime  " & vbCrLf & _
"AS  " & vbCrLf & _
"BEGIN  " & vbCrLf & _
"	  " & vbCrLf & _
"	SET NOCOUNT ON;  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @codPNou int  " & vbCrLf & _
"  " & vbCrLf & _
"    IF @CodPartener IS NULL  " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		IF EXISTS(SELECT * FROM Parteneri WHERE Denumire=@DenumirePartener)" & vbCrLf & _
"		BEGIN" & vbCrLf & _
"			SELECT @codPartener = codPartener FROM Parteneri WHERE Denumire = @DenumirePartener" & vbCrLf & _
"		END " & vbCrLf & _
"		ELSE" & vbCrLf & _
"		BEGIN" & vbCrLf & _
"			SELECT @codPNou = MAX(codPartener) FROM Parteneri  " & vbCrLf & _
"			IF @codPNou IS NULL OR @codPNou < 50000000  " & vbCrLf & _
"				SET @codPNou = 50000001  " & vbCrLf & _
"			ELSE  " & vbCrLf & _
"				SET @codPNou = @codPNou + 1  " & vbCrLf & _
"			SET @CodPartener = @codPNou  " & vbCrLf & _
"			INSERT INTO Parteneri (codPartener, Denumire, Atribute, Localitate)  " & vbCrLf & _
"			VALUES (@CodPartener, @DenumirePartener, @Atribute, @Judet)  " & vbCrLf & _
"		END" & vbCrLf & _
"	END  " & vbCrLf & _
"	  " & vbCrLf & _
"	DECLARE @codMONou int  " & vbCrLf & _
"	  " & vbCrLf & _
"	SELECT @codMONou = MAX(codMaterialOferta) FROM MaterialOferta  " & vbCrLf & _
"	IF @codMONou IS NULL OR @codMONou < 50000000  " & vbCrLf & _
"		SET @codMONou = 50000001  " & vbCrLf & _
"	ELSE  " & vbCrLf & _
"		SET @codMONou = @codMONou + 1  " & vbCrLf & _
"  " & vbCrLf & _
"	INSERT INTO MaterialOferta (CodEx, codMaterialOferta, codPartener, Denumire, UM)  " & vbCrLf & _
"	VALUES (@CodEx, @CodMONou, @CodPartener, @DenumireOferta, @UM)  " & vbCrLf & _
"	  " & vbCrLf & _
"	INSERT INTO Link_MaterialOferta_CPSA  (codCAEN, codCPSA, codMaterialOferta) " & vbCrLf & _
"	VALUES (@CodCAEN, @CodCPSA, @codMONou)  " & vbCrLf & _
"  " & vbCrLf & _
"	DECLARE @codPMONou int  " & vbCrLf & _
"  " & vbCrLf & _
"	SELECT @codPMONou = MAX(codPretMaterialOferta) FROM PretMaterialOferta  " & vbCrLf & _
"	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000  " & vbCrLf & _
"  " & vbCrLf & _
"	IF @codPMONou IS NULL  " & vbCrLf & _
"		SET @codPMONou = 50000001  " & vbCrLf & _
"	ELSE  " & vbCrLf & _
"		SET @codPMONou = @codPMONou + 1  " & vbCrLf & _
"  " & vbCrLf & _
"	INSERT INTO PretMaterialOferta (codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)  " & vbCrLf & _
"	VALUES (@codMONou, @codPMONou, @DataPret, @Moneda, @Pret, 0)  " & vbCrLf & _
"  " & vbCrLf & _
"	SELECT @codMONou  " & vbCrLf & _
"END  "
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Builds addMaterialTehnologicNou, which works in the reverse direction from
        ' addMaterialTehnologicNouLista. The caller supplies Pret449, and the current price is
        ' found by multiplying it by the same four-index product over 100000000. With Pret449 of 2
        ' and indices 300, 100, 100, 100, the product is 3e8, the factor is 3 and the price is 6.
        ' The insert refers to the declared @pret as @Pret and to the parameter @Pret449 as
        ' @pret449, which match only under a case-insensitive server collation.
        strSQL = "CREATE PROCEDURE [dbo].[addMaterialTehnologicNou]    " & vbCrLf & _
"	@Denumire varchar(255),    " & vbCrLf & _
"	@Pret449 FLOAT,    " & vbCrLf & _
"	@Moneda varchar(255),    " & vbCrLf & _
"	@Greutate FLOAT,    " & vbCrLf & _
"	@codCAEN int,    " & vbCrLf & _
"	@codCPSA int,    	" & vbCrLf & _
"	@codEx varchar(255),    " & vbCrLf & _
"	@UM varchar(255)    " & vbCrLf & _
"AS    " & vbCrLf & _
"BEGIN    " & vbCrLf & _
"	    " & vbCrLf & _
"	SET NOCOUNT ON;    " & vbCrLf & _
"    " & vbCrLf & _
"    DECLARE @codMaterial int    " & vbCrLf & _
"	DECLARE @codMaterialOferta int    " & vbCrLf & _
"	DECLARE @codPretMaterialOferta int    " & vbCrLf & _
"	DECLARE @Pozitie int    " & vbCrLf & _
"	DECLARE @indice90_92 FLOAT   " & vbCrLf & _
"	DECLARE @indice92_97 FLOAT   " & vbCrLf & _
"	DECLARE @indice97_2000 FLOAT   " & vbCrLf & _
"	DECLARE @indice2000_now FLOAT   " & vbCrLf & _
"	DECLARE @pret FLOAT   " & vbCrLf & _
"    DECLARE @DataPretRef datetime   " & vbCrLf & _
"	DECLARE @PretLei FLOAT " & vbCrLf & _
"	DECLARE @cursEuro FLOAT " & vbCrLf & _
"    " & vbCrLf & _
"	SELECT @codMaterial = MAX(codMaterial)     " & vbCrLf & _
"	FROM MaterialTehnologic     " & vbCrLf & _
"	WHERE codMaterial BETWEEN 50000000 AND 100000000    " & vbCrLf & _
"    " & vbCrLf & _
"	IF @codMaterial IS NULL    " & vbCrLf & _
"		SET @codMaterial = 50000001    " & vbCrLf & _
"	ELSE    " & vbCrLf & _
"		SET @codMaterial = @codMaterial + 1    " & vbCrLf & _
"   " & vbCrLf & _
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000=[97-2000]    " & vbCrLf & _
"	FROM CAEN WHERE codCAEN = @codCAEN   " & vbCrLf & _
"	   " & vbCrLf & _
"	SELECT TOP 1 @indice2000_now = Valoare FROM IndiceCAEN   " & vbCrLf & _
"	WHERE codCAEN = @codCAEN   " & vbCrLf & _
"	ORDER BY Data DESC   " & vbCrLf & _
"	" & vbCrLf & _
"	SET @pret = @Pret449 * ( (@indice90_92*@indice92_97*@indice97_2000*@indice2000_now)/100000000)    " & vbCrLf & _
"" & vbCrLf & _
"	SET @PretLei = @Pret " & vbCrLf & _
"	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
"				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,GETDATE())>=0) CursRecent " & vbCrLf & _
"				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
" " & vbCrLf & _
"		SET @PretLei = @PretLei * @cursEuro " & vbCrLf & _
"	END " & vbCrLf & _
"	" & vbCrLf & _
"   " & vbCrLf & _
"	INSERT INTO MaterialTehnologic (codMaterial, Denumire, Greutate, UM, codEx, Pret449)    " & vbCrLf & _
"	VALUES (@codMaterial, @Denumire, @Greutate, @UM, @codEx, @pret449)    " & vbCrLf & _
"    " & vbCrLf & _
"	INSERT INTO Link_MaterialTehnologic_CPSA (codMaterial, codCAEN, codCPSA)   " & vbCrLf & _
"	VALUES (@codMaterial, @codCAEN, @codCPSA)   " & vbCrLf & _
"   " & vbCrLf & _
"	SELECT @codMaterialOferta = MAX(codMaterialOferta)     " & vbCrLf & _
"	FROM MaterialOferta    " & vbCrLf & _
"	WHERE codMaterialOferta BETWEEN 50000000 AND 100000000    " & vbCrLf & _
"    " & vbCrLf & _
"	IF @codMaterialOferta IS NULL    " & vbCrLf & _
"		SET @codMaterialOferta = 50000001    " & vbCrLf & _
"	ELSE    " & vbCrLf & _
"		SET @codMaterialOferta = @codMaterialOferta + 1    " & vbCrLf & _
"    " & vbCrLf & _
"	INSERT INTO MaterialOferta(codMaterialOferta, codPartener, Denumire, UM, codEx)    " & vbCrLf & _
"	VALUES (@codMaterialOferta, 10, @Denumire, @UM, @codEx)    " & vbCrLf & _
"    " & vbCrLf & _
"	SELECT @codPretMaterialOferta = MAX(codPretMaterialOferta)     " & vbCrLf & _
"	FROM PretMaterialOferta    " & vbCrLf & _
"	WHERE codPretMaterialOferta BETWEEN 50000000 AND 100000000    " & vbCrLf & _
"    " & vbCrLf & _
"	IF @codPretMaterialOferta IS NULL    " & vbCrLf & _
"		SET @codPretMaterialOferta = 50000001    " & vbCrLf & _
"	ELSE    " & vbCrLf & _
"		SET @codPretMaterialOferta = @codPretMaterialOferta + 1    " & vbCrLf & _
"	  " & vbCrLf & _
"	DECLARE @prefixPretRef int  " & vbCrLf & _
"  " & vbCrLf & _
"    SELECT @DataPretRef = DataPretRef, @prefixPretRef = prefixPretRef FROM Versiune   " & vbCrLf & _
"	INSERT INTO PretMaterialOferta(codMaterialOferta, codPretMaterialOferta, Data, Moneda, Pret, IndexPretReferinta)    " & vbCrLf & _
"	VALUES (@codMaterialOferta, @codPretMaterialOferta, @DataPretRef, @Moneda, @Pret, @prefixPretRef)    " & vbCrLf & _
"    " & vbCrLf & _
"	INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbCrLf & _
"	VALUES (@codMaterial, @codMaterialOferta, 1.0)    " & vbCrLf & _
"" & vbCrLf & _
"	INSERT INTO MaterialeReferinta (codMaterial, codMaterialOferta)" & vbCrLf & _
"	VALUES (@codMaterial, @codMaterialOferta)" & vbCrLf & _
"   " & vbCrLf & _
"	SELECT @codMaterial" & vbCrLf & _
"    " & vbCrLf & _
"END"
        ' The material gets the same row chain as the list version: CAEN/CPSA link, an offer under
        ' partner code 10, a price dated to the reference date with Versiune's prefixPretRef, a
        ' Raport 1.0 link and a MaterialeReferinta row. No list entry is written, and the result
        ' set is the new material code.
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Builds addManoperaCuPret449, which creates a labour item from a base Pret449. Its
        ' indices are read for the fixed CAEN code 2. The fourth index is the IndiceCAEN value
        ' dated on the same day as Versiune.DataPretRef rather than the newest one, so the derived
        ' price belongs to the reference date. When no such row exists, the index variable stays
        ' NULL, and so does the derived price. For a euro price, the rate is looked up for the
        ' latest date not after @Data.
        strSQL = "CREATE PROCEDURE [dbo].[addManoperaCuPret449] " & vbCrLf & _
"	@Denumire varchar(255), " & vbCrLf & _
"    @codCOR int, " & vbCrLf & _
"    @codCOR2 int, " & vbCrLf & _
"    @UM varchar(25), " & vbCrLf & _
"    @Pret449 FLOAT, " & vbCrLf & _
"	@Moneda varchar(255), " & vbCrLf & _
"    @Data datetime, " & vbCrLf & _
"	@codEx varchar(255) = null " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
" " & vbCrLf & _
"	DECLARE @codManoperaNou int " & vbCrLf & _
"	DECLARE @codPretManopera int " & vbCrLf & _
"	DECLARE @codPretManoperaReferinta int " & vbCrLf & _
"	DECLARE @dataPretRef datetime " & vbCrLf & _
"	DECLARE @prefixPretRef int " & vbCrLf & _
"	DECLARE @indice90_92 FLOAT " & vbCrLf & _
"	DECLARE @indice92_97 FLOAT " & vbCrLf & _
"	DECLARE @indice97_2000 FLOAT " & vbCrLf & _
"	DECLARE @indiceref FLOAT " & vbCrLf & _
"	DECLARE @pret FLOAT " & vbCrLf & _
"	DECLARE @pretLei FLOAT " & vbCrLf & _
"	DECLARE @cursEuro FLOAT " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codManoperaNou = MAX(codManopera)  " & vbCrLf & _
"	FROM Manopera " & vbCrLf & _
"	WHERE codManopera BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codManoperaNou IS NULL " & vbCrLf & _
"		SET @codManoperaNou = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codManoperaNou = @codManoperaNou + 1 " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @indice90_92=[90-92], @indice92_97=[92-97], @indice97_2000 = [97-2000] " & vbCrLf & _
"	FROM CAEN WHERE codCAEN = 2 -- codul caen al manoperei " & vbCrLf & _
"	 " & vbCrLf & _
"	SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef  " & vbCrLf & _
"	FROM Versiune " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @indiceref = valoare FROM IndiceCAEN  " & vbCrLf & _
"	WHERE codCAEN = 2 AND DATEDIFF(day,data,@datapretref) = 0 " & vbCrLf & _
" " & vbCrLf & _
"	SET @pret = @Pret449 * ( (@indice90_92*@indice92_97*@indice97_2000*@indiceref)/100000000) " & vbCrLf & _
"" & vbCrLf & _
"	SET @pretLei = @Pret " & vbCrLf & _
"	IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
"				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbCrLf & _
"				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
" " & vbCrLf & _
"		SET @pretLei = @pretLei * @cursEuro " & vbCrLf & _
"	END " & vbCrLf & _
"	" & vbCrLf & _
" " & vbCrLf & _
"	INSERT INTO Manopera (codManopera, codEx, Denumire, Pret449, UM) " & vbCrLf & _
"	VALUES ( @codManoperaNou, @codEx, @Denumire, @pret449, @UM) " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codPretManoperaReferinta = MAX(codPretManopera) " & vbCrLf & _
"	FROM PretManopera " & vbCrLf & _
"	WHERE codPretManopera BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codPretManoperaReferinta IS NULL " & vbCrLf & _
"		SET @codPretManoperaReferinta = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codPretManoperaReferinta = @codPretManoperaReferinta + 1 " & vbCrLf & _
" " & vbCrLf & _
"	 " & vbCrLf & _
" " & vbCrLf & _
"	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
"	VALUES (@codManoperaNou, @codPretManoperaReferinta, @dataPretRef, @Moneda, @Pret, @prefixPretRef) " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codPretManopera = MAX(codPretManopera) " & vbCrLf & _
"	FROM PretManopera " & vbCrLf & _
"	WHERE codPretManopera BETWEEN 50000000 AND 100000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codPretManopera IS NULL " & vbCrLf & _
"		SET @codPretManopera= 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codPretManopera = @codPretManopera + 1 " & vbCrLf & _
" " & vbCrLf & _
"	WHILE EXISTS(SELECT * FROM PretManopera WHERE DATEDIFF(day, Data, @Data) = 0) " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
"	END " & vbCrLf & _
" " & vbCrLf & _
"	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
"	VALUES (@codManoperaNou, @codPretManopera, @Data, @Moneda, @Pret, 0) " & vbCrLf & _
" " & vbCrLf & _
"    INSERT INTO Link_Manopera_COR (codCor, codCOR2, codManopera) " & vbCrLf & _
"	VALUES (@codCOR, @codCOR2, @codManoperaNou) " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codManoperaNou " & vbCrLf & _
"END "
        ' Two price rows are written for the new labour code. The first is a reference row dated
        ' DataPretRef carrying PrefixPretRef; the second is a current row with index 0. The second
        ' code is read after the first insert, so it is the reference code plus one: a prior
        ' maximum of 50000020 gives 50000021 and then 50000022. Before the second insert, @Data
        ' moves forward one day at a time while any PretManopera row, of any labour item, already
        ' falls on that day. Link_Manopera_COR then ties the new code to both COR codes.
        _NrLiniiAfectate = executeNonQuery(strSQL)


        ' Builds addUtilajCuPret449. The CAEN row is found by name, 'Utilaj ' followed by @Tip, so
        ' a @Tip of 'X' looks for 'Utilaj X'. When no row matches, @codCAEN stays NULL, nothing is
        ' inserted and the result set is -1. The machine code is the maximum above 50000000 plus
        ' one. PrefixPretRef is first read from Versiune and then replaced by PrefixData of the
        ' IndiceCAEN row dated on DataPretRef. If no such row exists, that assignment does not run
        ' and the Versiune value stays.
        strSQL = "CREATE PROCEDURE [dbo].[addUtilajCuPret449] " & vbCrLf & _
"	@Denumire VarChar(255), " & vbCrLf & _
"    @UM VarChar(255), " & vbCrLf & _
"    @Tip VarChar(255), " & vbCrLf & _
"    @Consum FLOAT = null , " & vbCrLf & _
"    @codEx VarChar(255) = null, " & vbCrLf & _
"	@PretManopera FLOAT = null, " & vbCrLf & _
"	@AlteCheltuieli FLOAT = null, " & vbCrLf & _
"	@Pret449 FLOAT, " & vbCrLf & _
"	@Moneda VarChar(255), " & vbCrLf & _
"    @Data DateTime " & vbCrLf & _
"AS " & vbCrLf & _
"BEGIN " & vbCrLf & _
"	 " & vbCrLf & _
"	SET NOCOUNT ON; " & vbCrLf & _
"	DECLARE @codUtilaj int " & vbCrLf & _
"	DECLARE @codPret int " & vbCrLf & _
"	DECLARE @codPretRef int " & vbCrLf & _
"	DECLARE @prefixPretRef int " & vbCrLf & _
"	DECLARE @dataPretRef datetime " & vbCrLf & _
"	DECLARE @indice90_92 FLOAT " & vbCrLf & _
"	DECLARE @indice92_97 FLOAT " & vbCrLf & _
"	DECLARE @indice97_2000 FLOAT " & vbCrLf & _
"	DECLARE @indiceCurent FLOAT " & vbCrLf & _
"	DECLARE @Pret FLOAT " & vbCrLf & _
"	DECLARE @codCAEN int " & vbCrLf & _
"	DECLARE @pretLei FLOAT " & vbCrLf & _
"	DECLARE @cursEuro FLOAT " & vbCrLf & _
" " & vbCrLf & _
"	SELECT @codUtilaj = MAX(codUtilaj) FROM Utilaj " & vbCrLf & _
"	WHERE codUtilaj > 50000000 " & vbCrLf & _
" " & vbCrLf & _
"	IF @codUtilaj IS NULL " & vbCrLf & _
"		SET @codUtilaj = 50000001 " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SET @codUtilaj = @codUtilaj + 1 " & vbCrLf & _
"	 " & vbCrLf & _
"	SELECT @codCAEN=codCAEN, @indice90_92=[90-92], @indice92_97=[92-97], " & vbCrLf & _
"		@indice97_2000 = [97-2000] FROM CAEN WHERE Denumire='Utilaj ' + @Tip " & vbCrLf & _
" " & vbCrLf & _
"	IF @codCAEN IS NOT NULL " & vbCrLf & _
"	BEGIN " & vbCrLf & _
"		SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef FROM Versiune " & vbCrLf & _
" " & vbCrLf & _
"		SELECT @indiceCurent = Valoare, @prefixPretRef = PrefixData FROM indiceCAEN  " & vbCrLf & _
"		WHERE DATEDIFF(day,Data,@dataPretRef)=0 AND codCAEN = @codCAEN " & vbCrLf & _
" " & vbCrLf & _
"		SET @pret = @pret449 * (@indice90_92*@indice92_97*@indice97_2000*@indiceCurent/1e8) " & vbCrLf & _
"" & vbCrLf & _
"		SET @pretLei = @Pret " & vbCrLf & _
"		IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
"		BEGIN " & vbCrLf & _
"			SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
"				(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbCrLf & _
"				ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
"			SET @pretLei = @pretLei * @cursEuro " & vbCrLf & _
"		END " & vbCrLf & _
"		 " & vbCrLf & _
"		" & vbCrLf & _
" " & vbCrLf & _
"		INSERT INTO Utilaj(codUtilaj, codEx, ConsumCarburant, Denumire, Pret449, pretAlteChelt, pretManopera, Tip, UM) " & vbCrLf & _
"		VALUES(@codUtilaj, @codEx, @Consum, @Denumire, @Pret449, @AlteCheltuieli, @PretManopera, @Tip, @UM) " & vbCrLf & _
"		 " & vbCrLf & _
"		SELECT @codPretRef = MAX(codPretUtilaj) FROM PretUtilaj  " & vbCrLf & _
"		WHERE codPretUtilaj > 50000000 " & vbCrLf & _
"	 " & vbCrLf & _
"		IF @codPretRef IS NULL " & vbCrLf & _
"			SET @codPretRef = 50000001 " & vbCrLf & _
"		ELSE " & vbCrLf & _
"			SET @codPretRef = @codPretRef + 1 " & vbCrLf & _
" " & vbCrLf & _
"		INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
"		VALUES (@codUtilaj, @codPretRef, @dataPretRef, @Moneda, @Pret, @prefixPretRef) " & vbCrLf & _
" " & vbCrLf & _
"		SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj  " & vbCrLf & _
"		WHERE codPretUtilaj > 50000000 " & vbCrLf & _
"	 " & vbCrLf & _
"		DECLARE @difDate int " & vbCrLf & _
"		SET @difDate = DATEDIFF(day,@dataPretRef, @Data) " & vbCrLf & _
"		IF @difDate = 0 " & vbCrLf & _
"			SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
" " & vbCrLf & _
"		IF @codPret IS NULL " & vbCrLf & _
"			SET @codPret = 50000001 " & vbCrLf & _
"		ELSE " & vbCrLf & _
"			SET @codPret = @codPretRef + 1 " & vbCrLf & _
" " & vbCrLf & _
"		INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
"		VALUES (@codUtilaj, @codPret, @Data, @Moneda, @Pret, 0)  " & vbCrLf & _
"		 " & vbCrLf & _
"		SELECT @codUtilaj " & vbCrLf & _
"	END " & vbCrLf & _
"	ELSE " & vbCrLf & _
"		SELECT -1 " & vbCrLf & _
"END "
        ' Once the CAEN row is found, the Utilaj row keeps the supplied Pret449, consumption and
        ' cost fields, followed by two PretUtilaj rows. The first is a reference row dated
        ' DataPretRef with the prefix above; the second is a current row with index 0. The current
        ' code is the reference code plus one, so a prior maximum of 50000010 gives 50000011 and
        ' 50000012. If @Data falls on the same day as DataPretRef, it is moved one day later so
        ' the two rows differ in date; any other date is kept as given.
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub
    ' sfarsit Modif in v. 493: 01.11.2011

#End Region

End Class
