' Two database upgrade steps of updateDBClient, each sending a fixed sequence of SQL statements
' through executeNonQuery and then reading existing rows through the shared _cmm command to fill
' new grouping tables. The first step adds currency and cost columns to utilaj and Transport,
' redefines the addUtilaj and addListaResurse procedures, and creates transport group tables
' filled from the text before " dis" in each Transport name. The second step builds the same
' structure for ParcAuto, with a single "Diverse" group that receives every vehicle. Inside each
' step the order matters: tables exist before their foreign keys, and group rows are inserted
' before the link rows that reference them. Every statement stores its result in _NrLiniiAfectate,
' so after a step it holds the value returned for the last statement.
Option Compare Text

Imports System.Data.SqlClient
Imports Utilitare


Partial Public Class updateDBClient

    ''' <summary>
    ''' The statements assume that none of the columns, tables or constraints they add exist yet,
    ''' and they run one after another in the order written.
    ''' </summary>
    Private Sub sesiunea_000_0082____000_0083_Brarito_GrupeTransport()
        Dim str As String
        ' These currency columns sit beside the existing price columns, and the redefined
        ' addUtilaj below inserts into them.
        str = "alter table utilaj add pretAlteCheltMoneda varchar(255)"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "alter table utilaj add pretManoperaMoneda varchar(255)"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        ' Transport gets the currency columns together with the amount columns and
        ' ConsumCarburant.
        str = "alter table Transport add pretAlteCheltMoneda varchar(255)"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "alter table Transport add pretManoperaMoneda varchar(255)"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "alter table Transport add pretAlteChelt float"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "alter table Transport add pretManopera float"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "alter table Transport add ConsumCarburant float"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        ' Redefines addUtilaj to also store labour and other-cost currencies. It takes the next
        ' code in the 50000000–100000000 band, or 50000001 when the band is empty, and looks up
        ' the CAEN row named 'Utilaj ' + @Tip. If there is none, it inserts nothing and selects
        ' -1. Otherwise a euro price is converted with the latest CursEuro on or before @Data.
        ' Pret449 divides the lei price by four percentage indices: with 200, 150, 100 and 120 the
        ' divisor is 3.6e8/1e8 = 3.6, so 360 lei gives 100.
        str = "ALTER PROCEDURE [dbo].[addUtilaj] " & vbCrLf & _
        vbTab & "@Denumire VarChar(255), " & vbCrLf & _
        "    @UM VarChar(255), " & vbCrLf & _
        "    @Tip VarChar(255), " & vbCrLf & _
        "    @Consum FLOAT = null , " & vbCrLf & _
        "    @codEx VarChar(255) = null, " & vbCrLf & _
        vbTab & "@PretManopera FLOAT = null, " & vbCrLf & _
        vbTab & "@PretManoperaMoneda VarChar(255)," & vbCrLf & _
        vbTab & "@AlteCheltuieli FLOAT = null, " & vbCrLf & _
        vbTab & "@AlteCheltuieliMoneda VarChar(255)," & vbCrLf & _
        vbTab & "@Pret FLOAT, " & vbCrLf & _
        vbTab & "@Moneda VarChar(255), " & vbCrLf & _
        "    @Data DateTime," & vbCrLf & _
        vbTab & "@codGrupUtilaj Integer" & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "SET NOCOUNT ON; " & vbCrLf & _
        vbTab & "DECLARE @codUtilaj int " & vbCrLf & _
        vbTab & "DECLARE @codPret int " & vbCrLf & _
        vbTab & "DECLARE @codPretRef int " & vbCrLf & _
        vbTab & "DECLARE @prefixPretRef int " & vbCrLf & _
        vbTab & "DECLARE @dataPretRef datetime " & vbCrLf & _
        vbTab & "DECLARE @indice90_92 FLOAT " & vbCrLf & _
        vbTab & "DECLARE @indice92_97 FLOAT " & vbCrLf & _
        vbTab & "DECLARE @indice97_2000 FLOAT " & vbCrLf & _
        vbTab & "DECLARE @indiceCurent FLOAT " & vbCrLf & _
        vbTab & "DECLARE @Pret449 FLOAT " & vbCrLf & _
        vbTab & "DECLARE @codCAEN int " & vbCrLf & _
        vbTab & "DECLARE @pretLei FLOAT " & vbCrLf & _
        vbTab & "DECLARE @cursEuro FLOAT " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "SELECT @codUtilaj = MAX(codUtilaj) FROM Utilaj " & vbCrLf & _
        vbTab & "WHERE codUtilaj BETWEEN 50000000 AND 100000000 " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codUtilaj IS NULL " & vbCrLf & _
        vbTab & vbTab & "SET @codUtilaj = 50000001 " & vbCrLf & _
        vbTab & "ELSE " & vbCrLf & _
        vbTab & vbTab & "SET @codUtilaj = @codUtilaj + 1 " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "SELECT @codCAEN=codCAEN, @indice90_92=[90-92], @indice92_97=[92-97], " & vbCrLf & _
        vbTab & vbTab & "@indice97_2000 = [97-2000] FROM CAEN WHERE Denumire='Utilaj ' + @Tip " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codCAEN IS NOT NULL " & vbCrLf & _
        vbTab & "BEGIN " & vbCrLf & _
        vbTab & vbTab & "SELECT @dataPretRef = DataPretRef, @prefixPretRef = PrefixPretRef FROM Versiune " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SELECT @indiceCurent = Valoare, @prefixPretRef = PrefixData FROM indiceCAEN  " & vbCrLf & _
        vbTab & vbTab & "WHERE DATEDIFF(day,Data,@dataPretRef)=0 AND codCAEN = @codCAEN " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SET @pretLei = @Pret " & vbCrLf & _
        vbTab & vbTab & "IF LOWER(@Moneda) = 'euro' " & vbCrLf & _
        vbTab & vbTab & "BEGIN " & vbCrLf & _
        vbTab & vbTab & vbTab & "SELECT @cursEuro = CursEuro FROM CursEuro INNER JOIN  " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "(SELECT MAX(Data) AS Data FROM CursEuro WHERE DATEDIFF(day,Data,@Data)>=0) CursRecent " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "ON CursEuro.Data = CursRecent.Data " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @pretLei = @pretLei * @cursEuro " & vbCrLf & _
        vbTab & vbTab & "END " & vbCrLf & _
        vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "SET @pret449= @pretLei/(@indice90_92*@indice92_97*@indice97_2000*@indiceCurent/1e8) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO Utilaj(codUtilaj, codEx, ConsumCarburant, Denumire, Pret449, pretAlteChelt, pretAlteCheltMoneda, pretManopera, pretManoperaMoneda, Tip, UM) " & vbCrLf & _
        vbTab & vbTab & "VALUES(@codUtilaj, @codEx, @Consum, @Denumire, @Pret449, @AlteCheltuieli, @AlteCheltuieliMoneda, @PretManopera, @PretManoperaMoneda, @Tip, @UM) " & vbCrLf & _
        vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPretRef = MAX(codPretUtilaj) FROM PretUtilaj  " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretUtilaj BETWEEN 50000000 AND 100000000 " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & vbTab & "IF @codPretRef IS NULL " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPretRef = 50000001 " & vbCrLf & _
        vbTab & vbTab & "ELSE " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPretRef = @codPretRef + 1 " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretUtilaj" & vbCrLf & _
        "                      (codUtilaj, codPretUtilaj, Moneda, Pret, Data, IndexPretReferinta)" & vbCrLf & _
        vbTab & vbTab & "SELECT     Utilaj.codUtilaj, IndexReferinta.IndexPretReferinta * 100000000 + Utilaj.codUtilaj * SIGN(IndexReferinta.IndexPretReferinta) AS codPret, 'lei' AS Moneda, " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  Utilaj.Pret449 * ((((CAEN.[90-92] / 100) * (CAEN.[92-97] / 100)) * (CAEN.[97-2000] / 100)) * (IndiceCAEN.Valoare / 100)) AS Pret, IndexReferinta.DataPretReferinta, " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  IndexReferinta.IndexPretReferinta" & vbCrLf & _
        vbTab & vbTab & "FROM         Utilaj CROSS JOIN" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  CAEN INNER JOIN" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta" & vbCrLf & _
        vbTab & vbTab & "WHERE     (Utilaj.codUtilaj = @codUtilaj) AND (CAEN.codCAEN =" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  (SELECT     (CASE Utilaj_1.tip WHEN 'electric' THEN 4 WHEN 'termic' THEN 3 END) AS Expr1" & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM          Utilaj AS Utilaj_1 WHERE Utilaj_1.codUtilaj = @codUtilaj))" & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "SELECT @codPret = MAX(codPretUtilaj) FROM PretUtilaj  " & vbCrLf & _
        vbTab & vbTab & "WHERE codPretUtilaj BETWEEN 50000000 AND 100000000 " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & vbTab & "DECLARE @difDate int " & vbCrLf & _
        vbTab & vbTab & "SET @difDate = DATEDIFF(day,@dataPretRef, @Data) " & vbCrLf & _
        vbTab & vbTab & "IF @difDate = 0 " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @Data = DATEADD(day,1,@Data) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "IF @codPret IS NULL " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = 50000001 " & vbCrLf & _
        vbTab & vbTab & "ELSE " & vbCrLf & _
        vbTab & vbTab & vbTab & "SET @codPret = @codPret + 1 " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & vbTab & "INSERT INTO PretUtilaj (codUtilaj, codPretUtilaj, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
        vbTab & vbTab & "VALUES (@codUtilaj, @codPret, @Data, @Moneda, @Pret, 0)  " & vbCrLf & vbCrLf & _
        vbTab & vbTab & "INSERT INTO Link_Utilaj_GrupUtilaj (codGrupUtilaj, codUtilaj) " & vbCrLf & _
        vbTab & vbTab & "VALUES (@codGrupUtilaj, @codUtilaj)" & vbCrLf & _
        vbTab & vbTab & " " & vbCrLf & _
        vbTab & vbTab & "SELECT @codUtilaj " & vbCrLf & _
        vbTab & "END " & vbCrLf & _
        vbTab & "ELSE " & vbCrLf & _
        vbTab & vbTab & "SELECT -1 " & vbCrLf & _
        "END "
        ' In that procedure, one lei PretUtilaj row is derived for each IndexReferinta entry that
        ' has an IndiceCAEN value, scaling Pret449 back up with that entry's indices. It uses CAEN
        ' code 4 for tip 'electric' and 3 for 'termic', and the row code is IndexPretReferinta *
        ' 100000000 + codUtilaj, so 2 and 50000005 give 250000005. The caller's own price is then
        ' stored with index 0 under the next band code, one day later if @Data falls on the
        ' reference date. Finally the utilaj is linked to @codGrupUtilaj and its code is selected.
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        ' addListaResurse uses the same band allocation as addUtilaj. An empty @CodEx is replaced
        ' by the new list code, the name gets the 'Lista: ' prefix, and the new code is selected
        ' as the result.
        str = "ALTER PROCEDURE [dbo].[addListaResurse] " & vbCrLf & _
        vbTab & "@Denumire varchar(255), " & vbCrLf & _
        vbTab & "@UM varchar(255)," & vbCrLf & _
        vbTab & "@CodEx varchar(255)," & vbCrLf & _
        vbTab & "@Tip tinyint" & vbCrLf & _
        "AS " & vbCrLf & _
        "BEGIN " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "SET NOCOUNT ON; " & vbCrLf & _
        vbTab & " " & vbCrLf & _
        vbTab & "DECLARE @codListaNou int " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "SELECT @codListaNou = MAX(codListaResurse) FROM ListaResurse " & vbCrLf & _
        vbTab & "WHERE codListaResurse BETWEEN 50000000 AND 100000000 " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "IF @codListaNou IS NULL " & vbCrLf & _
        vbTab & vbTab & "SET @codListaNou = 50000001 " & vbCrLf & _
        vbTab & "ELSE " & vbCrLf & _
        vbTab & vbTab & "SET @codListaNou = @codListaNou + 1 " & vbCrLf & _
        vbCrLf & _
        vbTab & "IF @CodEx = ''    " & vbCrLf & _
        vbTab & vbTab & "SET @codEx = @codListaNou" & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "INSERT INTO ListaResurse (codListaResurse, codEx, Denumire, UM, Tip) " & vbCrLf & _
        vbTab & "VALUES (@codListaNou, @CodEx, 'Lista: ' + @Denumire, @UM, @Tip) " & vbCrLf & _
        " " & vbCrLf & _
        vbTab & "SELECT @codListaNou " & vbCrLf & _
        "END "
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        ' Group codes are not generated by the table; the loop further down assigns them as 1, 2,
        ' 3 and so on.
        str = "CREATE TABLE [dbo].[GrupTransport](" & vbCrLf & _
        vbTab & "[codGrupTransport] [bigint] NOT NULL," & vbCrLf & _
        vbTab & "[Denumire] [varchar](255) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
        " CONSTRAINT [PK_GrupTransport] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "(" & vbCrLf & _
        vbTab & "[codGrupTransport] ASC" & vbCrLf & _
        ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        ") ON [PRIMARY]"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        ' The key is codTransport alone, so a transport can be in at most one group, while
        ' codGrupTransport may be null.
        str = "CREATE TABLE [dbo].[Link_Transport_GrupTransport](" & vbCrLf & _
        vbTab & "[codGrupTransport] [bigint] NULL," & vbCrLf & _
        vbTab & "[codTransport] [bigint] NOT NULL," & vbCrLf & _
        " CONSTRAINT [PK_Link_Transport_GrupTransport] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "(" & vbCrLf & _
        vbTab & "[codTransport] ASC" & vbCrLf & _
        ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        ") ON [PRIMARY]"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        ' This key has no cascade, so SQL Server refuses to delete or re-key a group while link
        ' rows still point at it.
        str = "ALTER TABLE [dbo].[Link_Transport_GrupTransport]  WITH CHECK ADD  CONSTRAINT [FK_Link_Transport_GrupTransport_GrupTransport] FOREIGN KEY([codGrupTransport])" & vbCrLf & _
        "REFERENCES [dbo].[GrupTransport] ([codGrupTransport])"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "ALTER TABLE [dbo].[Link_Transport_GrupTransport] CHECK CONSTRAINT [FK_Link_Transport_GrupTransport_GrupTransport]"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        ' Deleting or renumbering a Transport row carries through to its link row.
        str = "ALTER TABLE [dbo].[Link_Transport_GrupTransport]  WITH CHECK ADD  CONSTRAINT [FK_Link_Transport_GrupTransport_Transport] FOREIGN KEY([codTransport])" & vbCrLf & _
        "REFERENCES [dbo].[Transport] ([codTransport])" & vbCrLf & _
        "ON UPDATE CASCADE" & vbCrLf & _
        "ON DELETE CASCADE"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "ALTER TABLE [dbo].[Link_Transport_GrupTransport] CHECK CONSTRAINT [FK_Link_Transport_GrupTransport_Transport]"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)


        ' dtGrupDateTransport holds one row per group, and dtDateTransport is refilled with the
        ' member transports of each group in turn.
        Dim dtDateTransport As New DataTable
        Dim dtGrupDateTransport As New DataTable
        Dim da As SqlDataAdapter
        ' SUBSTRING starting at 0 with length CHARINDEX returns the text before " dis". For
        ' "Camion dis 10", CHARINDEX is 7, which yields "Camion". A name without " dis" gives
        ' CHARINDEX 0 and so falls into the empty-string group.
        str = "select distinct substring(Denumire, 0, charindex(' dis', Denumire)) as Grupa from Transport"
        _cmm.CommandText = str
        da = New SqlDataAdapter(_cmm)
        ' Fill accepts the loaded rows, so each row's Original version keeps the prefix exactly as
        ' fetched.
        da.Fill(dtGrupDateTransport)
        ' With no transports, a lone "Diverse" group is created. AcceptChanges is needed because
        ' the Original version read further down does not exist on a row that is still Added.
        If dtGrupDateTransport.Rows.Count = 0 Then
            dtGrupDateTransport.Rows.Add(New Object() {"Diverse"})
            dtGrupDateTransport.AcceptChanges()
        Else
            ' Only the Current value of the first returned row becomes "Diverse". Its member
            ' transports are still found through the Original prefix, and the query does not fix
            ' which distinct prefix comes first.
            dtGrupDateTransport.Rows(0).Item(0) = "Diverse"
        End If

        ' i is the group code, so the first row, the one named "Diverse", gets code 1.
        Dim i As Integer = 1
        For Each gd As DataRow In dtGrupDateTransport.Rows
            ' The Current value is tested, so a name ending in "pe" loses those two letters:
            ' "Transport pe" is stored as "Transport " with its trailing space.
            If Not gd("Grupa").ToString.EndsWith("pe") Then
                ' Single quotes are doubled so the name stays a valid SQL string literal.
                str = "insert into GrupTransport(codGrupTransport, Denumire) values (" & CStr(i) & ", '" & gd("Grupa").ToString.Replace("'", "''") & "')"
            Else
                str = "insert into GrupTransport(codGrupTransport, Denumire) values (" & CStr(i) & ", '" & gd("Grupa").ToString.Substring(0, gd("Grupa").ToString.Length - 2).Replace("'", "''") & "')"
            End If
            Me._NrLiniiAfectate = Me.executeNonQuery(str)

            ' Fill appends to existing rows, so the previous group's transports are removed first.
            dtDateTransport.Rows.Clear()
            ' The Original version is used so the match is against the prefix as fetched, even for
            ' the row renamed "Diverse".
            str = "select codTransport from Transport where substring(Denumire, 0, charindex(' dis', Denumire)) = '" & gd("Grupa", DataRowVersion.Original).ToString.Replace("'", "''") & "'"
            _cmm.CommandText = str
            da.SelectCommand = _cmm
            da.Fill(dtDateTransport)
            ' Each transport has only one prefix, so it is linked exactly once, which keeps within
            ' the codTransport primary key.
            For Each dt As DataRow In dtDateTransport.Rows
                str = "insert into Link_Transport_GrupTransport (codGrupTransport, codTransport) VALUES (" & CStr(i) & ", " & dt("codTransport").ToString & ")"
                Me._NrLiniiAfectate = Me.executeNonQuery(str)
            Next
            i += 1
        Next
    End Sub


    ''' <summary>
    ''' Builds the same group and link structure for ParcAuto, but every vehicle goes into one group
    ''' instead of groups derived from names.
    ''' </summary>
    Private Sub sesiunea_000_0083____000_0084_Brarito_GrupeFraht()
        Dim str As String
        str = "alter table ParcAuto add pretAlteCheltMoneda varchar(255)"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "alter table ParcAuto add pretManoperaMoneda varchar(255)"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "alter table ParcAuto add pretAlteChelt float"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "alter table ParcAuto add pretManopera float"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "alter table ParcAuto add ConsumCarburant float"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "CREATE TABLE [dbo].[GrupParcAuto](" & vbCrLf & _
        vbTab & "[codGrupParcAuto] [bigint] NOT NULL," & vbCrLf & _
        vbTab & "[Denumire] [varchar](255) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
        " CONSTRAINT [PK_GrupParcAuto] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "(" & vbCrLf & _
        vbTab & "[codGrupParcAuto] ASC" & vbCrLf & _
        ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        ") ON [PRIMARY]"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "CREATE TABLE [dbo].[Link_ParcAuto_GrupParcAuto](" & vbCrLf & _
        vbTab & "[codGrupParcAuto] [bigint] NULL," & vbCrLf & _
        vbTab & "[codParcAuto] [bigint] NOT NULL," & vbCrLf & _
        " CONSTRAINT [PK_Link_ParcAuto_GrupParcAuto] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "(" & vbCrLf & _
        vbTab & "[codParcAuto] ASC" & vbCrLf & _
        ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        ") ON [PRIMARY]"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "ALTER TABLE [dbo].[Link_ParcAuto_GrupParcAuto]  WITH CHECK ADD  CONSTRAINT [FK_Link_ParcAuto_GrupParcAuto_GrupParcAuto] FOREIGN KEY([codGrupParcAuto])" & vbCrLf & _
        "REFERENCES [dbo].[GrupParcAuto] ([codGrupParcAuto])"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "ALTER TABLE [dbo].[Link_ParcAuto_GrupParcAuto] CHECK CONSTRAINT [FK_Link_ParcAuto_GrupParcAuto_GrupParcAuto]"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        ' The ParcAuto key column is codAuto, and deletes or updates there cascade to the link
        ' row.
        str = "ALTER TABLE [dbo].[Link_ParcAuto_GrupParcAuto]  WITH CHECK ADD  CONSTRAINT [FK_Link_ParcAuto_GrupParcAuto_ParcAuto] FOREIGN KEY([codParcAuto])" & vbCrLf & _
        "REFERENCES [dbo].[ParcAuto] ([codAuto])" & vbCrLf & _
        "ON UPDATE CASCADE" & vbCrLf & _
        "ON DELETE CASCADE"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        str = "ALTER TABLE [dbo].[Link_ParcAuto_GrupParcAuto] CHECK CONSTRAINT [FK_Link_ParcAuto_GrupParcAuto_ParcAuto]"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        ' Group 1 has to exist before the link inserts below, because the foreign key on
        ' codGrupParcAuto would reject them otherwise.
        str = "insert into GrupParcAuto(codGrupParcAuto, Denumire) values (1, 'Diverse')"
        Me._NrLiniiAfectate = Me.executeNonQuery(str)

        Dim dtAuto As New DataTable
        Dim da As SqlDataAdapter
        dtAuto.Rows.Clear()
        str = "select codAuto from ParcAuto"
        _cmm.CommandText = str
        da = New SqlDataAdapter(_cmm)
        da.Fill(dtAuto)
        ' Every ParcAuto row is linked to group 1, one insert per vehicle.
        For Each dt As DataRow In dtAuto.Rows
            str = "insert into Link_ParcAuto_GrupParcAuto (codGrupParcAuto, codParcAuto) VALUES (1, " & dt("codAuto").ToString & ")"
            Me._NrLiniiAfectate = Me.executeNonQuery(str)
        Next

    End Sub

End Class
