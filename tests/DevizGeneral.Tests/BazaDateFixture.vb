Imports ServerSqlStandIn

''' <summary>
''' A database on the SQL Server stand-in (stubs/SqlServer, started here on a free port, or the one
''' listening on SQLSERVER_STANDIN_PORT) with the program's schema (010's Template\ISDP_Full.sql,
''' version "000") and the general-estimate tables as the later upgrade steps leave them. The
''' program reaches it through its own settings, which utilDB reads from the registry; the values
''' that stood there before are put back at the end.
''' </summary>
Public Class BazaDateFixture
    Inherits BazaDateStandIn

    Public Sub New()
        MyBase.New("DG")
        Try
            CreeazaSchema()
            ' What the upgrade steps add for the general estimate: the parameters (updateDBClient
            ' 104.0014, ValoareString later).
            Executa("CREATE TABLE ParametriSablonDevizGeneral (codSablonDevizGeneral bigint NOT NULL, Simbol VARCHAR(255) NOT NULL, Denumire VARCHAR(MAX) NOT NULL, Valoare float, ValoareString varchar(max) NULL, PRIMARY KEY (codSablonDevizGeneral, Simbol))")
            Executa("CREATE TABLE ParametriDevizGeneralStructura (codStructura bigint NOT NULL, Simbol VARCHAR(255) NOT NULL, Denumire VARCHAR(MAX) NOT NULL, Valoare float, ValoareString varchar(max) NULL, PRIMARY KEY (codStructura, Simbol))")
            Executa("INSERT INTO Versiune (Versiune) VALUES ('485')")
            ' The program's settings, as the start command writes them.
            IndreaptaProgramulSpreBaza()
        Catch
            Dispose()
            Throw
        End Try
    End Sub

End Class
