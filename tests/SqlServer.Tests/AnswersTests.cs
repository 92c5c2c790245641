// SQL Server's answers to the program's own queries, through 008's utilDB and 016's UtilConstanteBackupAutomat:
// names of the select list (ORDER BY, a column in parentheses), the types of empty results, UNIONs and derived tables, a
// transaction's write lock, logins and server settings (the SQL logins window), the database files (the
// database window, copy and restore of a database) and SQL Server's error numbers.
using System;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using GarneTo.ConstanteBackupAutomat;
using GarneTo.Utilitare;
using Xunit;

namespace SqlServer.Tests
{
    [Collection("StandIn")]
    public class AnswersTests
    {
        readonly StandInFixture _fx;
        readonly string _db;

        public AnswersTests(StandInFixture fx)
        {
            _fx = fx;
            _db = fx.NewDatabase("r");
            fx.UtilDB(_db);
        }

        static string Server => utilDB.get_serverConnectionString("", 60);
        static string Db(string name) => utilDB.get_dataBaseConnectionString(name);
        static int Exec(string sql, SqlConnection c) => utilDB.executeNonQuery(sql, ref c);
        static object Scalar(string sql, SqlConnection c) => utilDB.executeScalar(sql, ref c);

        static DataTable Fill(string sql, string cnn = null)
        {
            var dt = new DataTable();
            utilDB.FillDataTable(sql, dt, cnn ?? utilDB.dataBaseConnectionString);
            return dt;
        }

        [Fact]
        public void SelectListNamesAsSqlServerReadsThem()
        {
            utilDB.executeNonQuery("CREATE TABLE CAEN (codCAEN int, Denumire varchar(255), CuvantCheie varchar(255)) " +
                                   "CREATE TABLE CPSA (codCAEN int, codCPSA int, Denumire varchar(255)) " +
                                   "INSERT INTO CAEN VALUES (20, 'B', 'y') INSERT INTO CAEN VALUES (10, 'A', 'x') " +
                                   "INSERT INTO CPSA VALUES (20, 1, 'b') INSERT INTO CPSA VALUES (10, 1, 'a') INSERT INTO CPSA VALUES (10, 2, 'c')");
            // WizAdaugModifResurse's CAEN list: ORDER BY the select list's codCAEN, a column of CPSA too
            var dt = Fill("SELECT DISTINCT CAEN.codCAEN, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.Denumire + '-' + CAEN.CuvantCheie as Denumire FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN ORDER BY codCAEN");
            Assert.Equal(new[] { "10-A-x", "20-B-y" }, dt.Rows.Cast<DataRow>().Select(r => (string)r["Denumire"]));

            // the price dates' list (frmModificaDataSiPretDC): Distinct(Data) keeps the column's name
            utilDB.executeNonQuery("CREATE TABLE PretMaterialOferta (codMaterialOferta bigint, Data datetime) " +
                                   "INSERT INTO PretMaterialOferta VALUES (1, '2021-01-01') INSERT INTO PretMaterialOferta VALUES (2, '2021-01-01')");
            dt = Fill("SELECT Distinct(Data) FROM PretMaterialOferta ORDER BY Data DESC");
            Assert.Equal(new DateTime(2021, 1, 1), Assert.Single(dt.Rows.Cast<DataRow>())["Data"]);
        }

        [Fact]
        public void DatetimeColumnComparedWithStringTakesItAsDate()
        {
            utilDB.executeNonQuery("CREATE TABLE PretUtilajOferta (codPret bigint, Data datetime, Moneda varchar(10)) " +
                                   "INSERT INTO PretUtilajOferta VALUES (1, '2024-01-01', '2024-01-01') INSERT INTO PretUtilajOferta VALUES (2, '2024-03-05 10:30', 'LEI')");
            Assert.Equal(1L, Convert.ToInt64(utilDB.executeScalar("SELECT codPret FROM PretUtilajOferta WHERE Data = '2024-01-01'")));
            Assert.Equal(2L, Convert.ToInt64(utilDB.executeScalar("SELECT codPret FROM PretUtilajOferta WHERE '20240102' <= Data")));
            Assert.Equal(2, Fill("SELECT codPret FROM PretUtilajOferta WHERE Data >= '01/01/2024'").Rows.Count);
            // a text column keeps comparing as text
            Assert.Equal(1L, Convert.ToInt64(utilDB.executeScalar("SELECT codPret FROM PretUtilajOferta WHERE Moneda = '2024-01-01'")));
        }

        [Fact]
        public void EmptyResultsAndUnionsAreTypedAsSqlServerTypesThem()
        {
            utilDB.executeNonQuery("CREATE TABLE CAEN (codCAEN int, Denumire varchar(255)) CREATE TABLE Norme (codNorma bigint, codColectie bigint, Denumire varchar(255))");
            // an empty result: columns typed from their declarations and expressions, so the program's next row fits
            var dt = Fill("SELECT CAEN.codCAEN, cast(CAEN.codCAEN as varchar(max)) + '-' + CAEN.Denumire as Denumire FROM CAEN ORDER BY codCAEN");
            dt.Rows.Add(0, " ");
            dt = Fill("SELECT Resursa.* FROM (SELECT 'Norme' AS Tabela, codNorma, codColectie * 1000 + codNorma AS codNod FROM Norme) AS Resursa WHERE Tabela <> ''");
            Assert.Equal(new[] { typeof(string), typeof(long), typeof(long) }, dt.Columns.Cast<DataColumn>().Select(c => c.DataType));

            // a UNION's column takes the highest type of its queries: the norms tree's nodes are past int
            utilDB.executeNonQuery("INSERT INTO Norme VALUES (7, 3, 'N')");
            dt = Fill("SELECT 0 AS codNod, -1 AS codParinte, 'Norme' AS Denumire UNION ALL SELECT codColectie + 1000000000000000, 0, Denumire FROM Norme ORDER BY codNod");
            Assert.Equal(1000000000000003m, Convert.ToDecimal(dt.Rows[1]["codNod"]));
            Assert.Equal(typeof(decimal), dt.Columns["codNod"].DataType);
            // and the resources tree: int in its first query, bigint in a later one
            dt = Fill("SELECT 100000000 AS CodNod, 'Resurse' AS Denumire UNION ALL SELECT 410000000 + codNorma * 10000000000, Denumire FROM Norme");
            Assert.Equal(70410000000L, Convert.ToInt64(dt.Rows[1]["CodNod"]));

            // a derived table's column named by the outer query keeps its type: the estimate body's expand flags
            // (utilEdDev), a CASE of CAST(0 AS bit) and a bit column, which the CPM export ANDs as booleans
            utilDB.executeNonQuery("CREATE TABLE Link_Deviz_GrupResursa (codDeviz bigint, Expandat bit) " +
                                   "INSERT INTO Link_Deviz_GrupResursa VALUES (1, 1) INSERT INTO Link_Deviz_GrupResursa VALUES (1, NULL)");
            // (UNION ALL of the lines' kinds, under a query that adds to its columns with CDNF.*)
            dt = Fill("SELECT corpDeviz.Xpn_0 FROM (SELECT CDNF.*, CDNF.codDeviz * 2 AS Dublu FROM (" +
                      "SELECT L_D_GR.codDeviz, CASE WHEN L_D_GR.Expandat IS NULL THEN CAST(0 AS Bit) ELSE L_D_GR.Expandat END AS Xpn_0 FROM Link_Deviz_GrupResursa L_D_GR " +
                      "UNION ALL SELECT 2, CAST(0 AS Bit)) CDNF) AS corpDeviz ORDER BY corpDeviz.Xpn_0");
            Assert.Equal(typeof(bool), dt.Columns["Xpn_0"].DataType);
            Assert.Equal(new object[] { false, false, true }, dt.Rows.Cast<DataRow>().Select(r => r["Xpn_0"]));
        }

        [Fact]
        public void CaseOfNullsTakesTheTypeOfItsBranches()
        {
            // the contracts window's settlement (ConfigurareSP_Init): a CASE of a derived table's date and another's
            // bare NULL, NULL while no estimate is attached, read again into the same table once one is
            utilDB.executeNonQuery("CREATE TABLE Structura (codStructura bigint, codParinte bigint, Nivel int, Data datetime) " +
                                   "INSERT INTO Structura VALUES (1, 0, 1001, NULL)");
            string sql = "SELECT SP.codStructura, CASE SP.Nivel WHEN 1001 THEN SD.Data WHEN 1008 THEN SE.Data ELSE NULL END AS Data FROM Structura AS SP " +
                         "LEFT JOIN (SELECT S.codParinte, S.Data FROM Structura S WHERE S.Nivel IN(1002)) AS SD ON SP.codStructura = SD.codParinte " +
                         "LEFT JOIN (SELECT S.codParinte, NULL AS Data FROM Structura S WHERE S.Nivel IN(1009)) AS SE ON SP.codStructura = SE.codParinte " +
                         "WHERE SP.Nivel=1001";
            var dt = new DataTable();
            utilDB.FillDataTable(sql, dt);
            Assert.Equal(typeof(DateTime), dt.Columns["Data"].DataType);
            utilDB.executeNonQuery("INSERT INTO Structura VALUES (2, 1, 1002, '2026-12-14')");
            dt.Clear();
            utilDB.FillDataTable(sql, dt);
            Assert.Equal(new DateTime(2026, 12, 14), Assert.Single(dt.Rows.Cast<DataRow>())["Data"]);
        }

        [Fact]
        public void TransactionThatHasOnlyReadLetsAnotherWrite()
        {
            utilDB.executeNonQuery("CREATE TABLE Structura (codStructura bigint, codParinte bigint, Denumire varchar(255))");
            // AdaugareStructuraNouaDB_Efectiv reads in its transaction (the new name) ...
            var c1 = new SqlConnection(utilDB.dataBaseConnectionString);
            c1.Open();
            var t1 = c1.BeginTransaction();
            Assert.Equal(0, Convert.ToInt32(utilDB.executeScalar("SELECT COUNT(codStructura) FROM Structura WHERE codParinte = 0", ref c1, ref t1)));
            // ... while UtilDG.ataseazaSablonLaInvestitie writes in its own on another connection
            var c2 = new SqlConnection(utilDB.dataBaseConnectionString);
            c2.Open();
            var t2 = c2.BeginTransaction();
            var cmd = new SqlCommand("", c2, t2) { CommandTimeout = 5 };
            utilDB.executeNonQuery("INSERT INTO Structura VALUES (2, 1, 'Deviz general')", ref cmd);
            t2.Commit();
            c2.Close();
            // the first then writes, and sees the other's row
            utilDB.executeNonQuery("INSERT INTO Structura VALUES (1, 0, 'Investitie')", ref c1, ref t1);
            Assert.Equal(2, Convert.ToInt32(utilDB.executeScalar("SELECT COUNT(*) FROM Structura", ref c1, ref t1)));
            t1.Rollback();
            c1.Close();
            Assert.Equal(1, Convert.ToInt32(utilDB.executeScalar("SELECT COUNT(*) FROM Structura")));
        }

        [Fact]
        public void SqlLoginsWindowKeepsLoginsAndServerSettings()
        {
            string login = "h4" + Guid.NewGuid().ToString("N").Substring(0, 6);
            var cnn = new SqlConnection(Server);
            // frmCreareLoginSQL's OK: the login mode, then CREATE LOGIN and its role
            Exec("EXEC xp_instance_regwrite N'HKEY_LOCAL_MACHINE', N'Software\\\\Microsoft\\\\MSSQLServer\\\\MSSQLServer', N'LoginMode', REG_DWORD, 2", cnn);
            var mode = Fill("exec xp_instance_regread  N'HKEY_LOCAL_MACHINE', N'Software\\\\Microsoft\\\\MSSQLServer\\\\MSSQLServer', N'LoginMode'", cnn.ConnectionString);
            Assert.Equal(2, Optim.getIntegerValue(mode.Select()[0]["Data"]));
            Exec("CREATE LOGIN [" + login + "] WITH PASSWORD='p''x', DEFAULT_DATABASE=[master], CHECK_EXPIRATION=OFF, CHECK_POLICY=OFF", cnn);
            Exec("EXEC master..sp_addsrvrolemember @loginame = '" + login + "', @rolename = 'sysadmin'", cnn);
            Assert.Equal(15025, Assert.Throws<SqlException>(() => Exec("CREATE LOGIN [" + login + "] WITH PASSWORD='x'", cnn)).Number);

            // its list (fillusers) shows the login, and takes a new row typed as the window fills it
            const string lista = "   SELECT name AS NumeUtilizator, 'neschimbat' AS TipParola, '' AS Parola, CAST(0 AS BIT) AS ParolaSchimbata, CAST(0 AS BIT) AS Sters, CAST(0 AS BIT) AS Adaugat \r\n" +
                                 "   FROM sys.server_principals \r\n   WHERE type='S' AND name<>'sa'";
            var dt = Fill(lista, cnn.ConnectionString);
            Assert.Contains(login, dt.Rows.Cast<DataRow>().Select(r => (string)r["NumeUtilizator"]));
            Exec("DROP LOGIN [" + login + "]", cnn);
            Assert.Equal(15151, Assert.Throws<SqlException>(() => Exec("DROP LOGIN [" + login + "]", cnn)).Number);
            dt = Fill(lista + " AND name = '" + login + "'", cnn.ConnectionString);
            var dr = dt.NewRow();
            dr["NumeUtilizator"] = login;
            dr["Parola"] = "x";
            dt.Rows.Add(dr);
        }

        [Fact]
        public void DatabaseFilesAnswerAsTheProgramNamedThem()
        {
            // the program's data folder: ...\GarneTo-Date\SQLServer\<database>\<database>.mdf (clsImportToSQLServer)
            string folder = Path.Combine(Path.GetTempPath(), "garneto-files-" + Guid.NewGuid().ToString("N").Substring(0, 8)) + "\\GarneTo-Date\\SQLServer";
            string name = "F" + Guid.NewGuid().ToString("N").Substring(0, 6), copy = name + "_copie";
            Directory.CreateDirectory(folder + "\\" + name);
            try
            {
                var master = new SqlConnection(Server);
                Exec("   CREATE DATABASE [" + name + "]  ON  PRIMARY  \r\n       ( NAME = N'" + name + "'    , FILENAME = N'" + folder + "\\" + name + "\\" + name + ".mdf' )\r\n" +
                                       "            LOG ON \r\n       ( NAME = N'" + name + "_log', FILENAME = N'" + folder + "\\" + name + "\\" + name + "_log.LDF' )\r\n    COLLATE SQL_Romanian_Cp1250_CI_AS ", master);
                Assert.True(File.Exists(folder + "\\" + name + "\\" + name + "_log.LDF"));
                // FrmSelectDB reads both files of each database
                var cnn = new SqlConnection(Db(name));
                Exec("CREATE TABLE Deviz (cod int) INSERT INTO Deviz VALUES (1)", cnn);
                Assert.Equal(folder + "\\" + name + "\\" + name + ".mdf", Scalar("SELECT physical_name FROM sys.database_files WHERE type_desc='ROWS'", cnn).ToString());
                Assert.Equal(folder + "\\" + name + "\\" + name + "_log.LDF", Scalar("SELECT physical_name FROM sys.database_files WHERE type_desc='LOG'", cnn).ToString());

                // CopiereBD: the files by DB_ID, a backup beside them and a restore of it (RESTORE FILELISTONLY, MOVE) as the copy
                int id = Convert.ToInt32(Scalar("SELECT DB_ID()", new SqlConnection(Db(name))));
                master.Open();
                var cmm = new SqlCommand("SELECT physical_name, type_desc FROM master.sys.master_files where database_id = " + id, master);
                var dtFisiere = new DataTable();
                new SqlDataAdapter(cmm).Fill(dtFisiere);
                UtilConstanteBackupAutomat.DuplicareBazaDate(ref cmm, new FileInfo(dtFisiere.Select("type_desc = 'ROWS'")[0]["physical_name"].ToString()),
                                                             new FileInfo(dtFisiere.Select("type_desc = 'LOG'")[0]["physical_name"].ToString()), name, copy);
                master.Close();
                var files = Fill("SELECT name, physical_name FROM sys.database_files ORDER BY file_id", Db(copy));
                Assert.Equal(new[] { name, name + "_log" }, files.Rows.Cast<DataRow>().Select(r => (string)r["name"]));
                Assert.Equal(new[] { copy + ".mdf", copy + "_log.ldf" }, files.Rows.Cast<DataRow>().Select(r => Path.GetFileName((string)r["physical_name"])));
                Assert.True(File.Exists(folder + "\\" + copy + "\\" + copy + "_log.ldf"));
                Assert.Equal(1, Convert.ToInt32(Scalar("SELECT COUNT(*) FROM Deviz", new SqlConnection(Db(copy)))));

                // detached and attached again under another name (FrmSelectDB's Cautare): the names given to the attach
                SqlConnection.ClearAllPools();
                Exec("sp_detach_db '" + copy + "'", new SqlConnection(Db("master")));
                string fisier = folder + "\\" + copy + "\\" + copy;
                Assert.True(utilDB.AtasarePropriuzisa(new SqlConnection(Server), copy, fisier + ".mdf", fisier + "_log.ldf"));
                Assert.Equal(fisier + "_log.ldf", Scalar("SELECT physical_name FROM sys.database_files WHERE type_desc='LOG'", new SqlConnection(Db(copy))));
            }
            finally
            {
                SqlConnection.ClearAllPools();
                foreach (var db in new[] { name, copy })
                    try { Exec("DROP DATABASE [" + db + "]", new SqlConnection(Server)); } catch (SqlException) { }
                Directory.Delete(Path.GetDirectoryName(Path.GetDirectoryName(folder.Replace('\\', '/'))), true);
            }
        }

        [Fact]
        public void CastToVarcharWithoutLengthKeepsThirtyCharacters()
        {
            // the first day of the month, as addPreturiReferinta* and addIndiceCAEN work it out; a declared varchar keeps 1
            utilDB.executeNonQuery("CREATE PROCEDURE primaZi @Data datetime AS\r\nBEGIN\r\n DECLARE @v varchar\r\n SET @v = 'abc'\r\n" +
                                   " SET @Data = CAST(CAST(YEAR(@Data) as varchar) + '-' + CAST(MONTH(@Data) as varchar) + '-01' as datetime)\r\n" +
                                   " SELECT @Data AS Data, @v AS v, CONVERT(varchar, 123456789012) AS c\r\nEND");
            var cmd = utilDB.createSProcCommand("primaZi");
            cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = new DateTime(2020, 3, 17);
            var dt = new DataTable();
            utilDB.FillDataTable("primaZi", dt, cmd);
            Assert.Equal(new object[] { new DateTime(2020, 3, 1), "a", "123456789012" }, dt.Rows[0].ItemArray);
        }

        [Fact]
        public void ProcedureCallMissingOrRepeatingAParameterFails()
        {
            utilDB.executeNonQuery("CREATE PROCEDURE prefixNou @Data datetime, @cod bigint, @minim bigint = 5, @codFinal bigint output AS SET @codFinal = @cod + @minim");
            var cmd = utilDB.createSProcCommand("prefixNou");
            cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = DateTime.Today;
            cmd.Parameters.Add("@cod", SqlDbType.BigInt).Value = 1;
            cmd.Connection.Open();
            // an OUTPUT parameter without default must be passed too (error 201), once (error 8143)
            var e = Assert.Throws<SqlException>(() => cmd.ExecuteNonQuery());
            Assert.Equal(201, e.Number);
            Assert.Equal("Procedure or function 'prefixNou' expects parameter '@codFinal', which was not supplied.", e.Errors[0].Message);
            var codFinal = cmd.Parameters.Add("@codFinal", SqlDbType.BigInt);
            codFinal.Direction = ParameterDirection.Output;
            // a parameter without a value goes as DEFAULT: the procedure's default, or error 201 where it has none
            cmd.Parameters.Add("@minim", SqlDbType.BigInt).Value = null;
            cmd.ExecuteNonQuery();
            Assert.Equal(6L, codFinal.Value);
            cmd.Parameters["@cod"].Value = null;
            Assert.Equal(201, Assert.Throws<SqlException>(() => cmd.ExecuteNonQuery()).Number);
            cmd.Parameters["@cod"].Value = 1;
            cmd.Parameters.Add("@Cod", SqlDbType.BigInt).Value = 2;
            Assert.Equal(8143, Assert.Throws<SqlException>(() => cmd.ExecuteNonQuery()).Number);
            cmd.Connection.Close();
            Assert.Equal(201, Assert.Throws<SqlException>(() => utilDB.executeNonQuery("DECLARE @c bigint EXEC prefixNou '2020-01-01', @codFinal = @c OUTPUT")).Number);
        }

        [Fact]
        public void InsertAndSelectErrorsGetSqlServersNumbers()
        {
            utilDB.executeNonQuery("CREATE TABLE Utilizatori (cod int, nume varchar(50))");
            Assert.Equal(213, Assert.Throws<SqlException>(() => utilDB.executeNonQuery("INSERT INTO Utilizatori VALUES (1)")).Number);
            Assert.Equal(109, Assert.Throws<SqlException>(() => utilDB.executeNonQuery("INSERT INTO Utilizatori (cod, nume) VALUES (1)")).Number);
            Assert.Equal(207, Assert.Throws<SqlException>(() => utilDB.executeNonQuery("INSERT INTO Utilizatori (cod, codParinte) VALUES (1, 0)")).Number);
            Assert.Equal(209, Assert.Throws<SqlException>(() => utilDB.executeScalar("SELECT cod FROM Utilizatori a JOIN Utilizatori b ON 1 = 1")).Number);
            // clsExportPreturiActualeIntern's "Validat_DC = True": True is a name in T-SQL, not a literal
            Assert.Equal("Invalid column name 'True'.", Assert.Throws<SqlException>(() => utilDB.executeScalar("SELECT cod FROM Utilizatori WHERE nume = True")).Errors[0].Message);
        }
    }
}
