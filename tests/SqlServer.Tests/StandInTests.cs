// Runs the program's kinds of requests against the SQL Server stand-in, through 008's utilDB (typed
// parameters, errors, transactions, stored procedures) and System.Data.SqlClient (temp tables, identity),
// and the SQL of the database upgrade (updateDBClient): triggers with UPDATE(column), nested joins, table changes.
using System;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using GarneTo.Utilitare;
using Xunit;

namespace SqlServer.Tests
{
    /// <summary>
    /// Both this class and AnswersTests are in the "StandIn" collection, so xUnit gives them one
    /// shared StandInFixture and does not run their tests in parallel. That matters because UtilDB
    /// rewrites registry settings and utilDB's static database name, which a test running alongside
    /// could otherwise change mid-run.
    /// </summary>
    [Collection("StandIn")]
    public class StandInTests
    {
        /// <summary>
        /// The shared fixture, used for connection strings and, in the tests that go through
        /// utilDB, for pointing utilDB at this test's database.
        /// </summary>
        readonly StandInFixture _fx;
        /// <summary>
        /// xUnit runs the constructor once per test, so each test gets its own empty database from
        /// the fixture. That is why several tests can each create a Structura or Indicatoare table
        /// without clashing.
        /// </summary>
        readonly string _db;

        public StandInTests(StandInFixture fx)
        {
            _fx = fx;
            // Unlike AnswersTests, the constructor does not call UtilDB. Tests that use utilDB
            // call _fx.UtilDB(_db) first; the others use SqlClient directly through Open.
            _db = fx.NewDatabase("t");
        }

        /// <summary>
        /// Each call opens a new connection, and so a new session, on this test's database. The
        /// caller owns it and disposes it with using. TempTableBelongsToItsConnection relies on two
        /// calls giving two separate sessions.
        /// </summary>
        SqlConnection Open()
        {
            var c = new SqlConnection(_fx.ConnectionString(_db));
            c.Open();
            return c;
        }

        /// <summary>
        /// Runs sql on c and returns ExecuteNonQuery's affected-row count. tran must be passed
        /// while c has a pending local transaction, because SqlClient refuses a command without
        /// that transaction on such a connection.
        /// </summary>
        static int Exec(SqlConnection c, string sql, SqlTransaction tran = null) => new SqlCommand(sql, c, tran).ExecuteNonQuery();
        static object Scalar(SqlConnection c, string sql, SqlTransaction tran = null) => new SqlCommand(sql, c, tran).ExecuteScalar();

        [Fact]
        public void ParametersOfEachTypeRoundTrip()
        {
            // utilDB's static connection strings must point at this test's database before
            // createSProcCommand and executeNonQuery are used. UtilDB also creates the Versiune
            // table there.
            _fx.UtilDB(_db);
            // The INSERT in the procedure below has no column list, so the columns here must stay
            // in the same order as the procedure's parameters.
            utilDB.executeNonQuery("CREATE TABLE Tipuri (i int, bi bigint, si smallint, ti tinyint, b bit, d decimal(18,4), m money, f float, r real, dt datetime, " +
                    "nv nvarchar(50), v varchar(50), nt ntext, t text, vb varbinary(max), img image, g uniqueidentifier)");
            utilDB.executeNonQuery("CREATE PROCEDURE adaugaTipuri @i int, @bi bigint, @si smallint, @ti tinyint, @b bit, @d decimal(18,4), @m money, @f float, @r real, @dt datetime, " +
                    "@nv nvarchar(50), @v varchar(50), @nt ntext, @t text, @vb varbinary(max), @img image, @g uniqueidentifier AS\r\n" +
                    "INSERT INTO Tipuri VALUES (@i, @bi, @si, @ti, @b, @d, @m, @f, @r, @dt, @nv, @v, @nt, @t, @vb, @img, @g)");
            var g = Guid.NewGuid();
            var when = new DateTime(2021, 3, 4, 5, 6, 7, 890);
            // 0 and 255 are the two ends of the byte range, so a signed or truncated conversion
            // would show up in the comparison.
            var bytes = new byte[] { 0, 1, 2, 255 };
            // as the program calls its procedures: utilDB's command, typed parameters, open, execute
            var cmd = utilDB.createSProcCommand("adaugaTipuri");
            cmd.Parameters.Add("@i", SqlDbType.Int).Value = -123456;
            // 9000000000 is above int.MaxValue (2147483647), so only a bigint can carry it.
            cmd.Parameters.Add("@bi", SqlDbType.BigInt).Value = 9000000000L;
            // The short cast gives a boxed Int16 that matches the parameter type; -300 lies
            // outside tinyint's range but inside smallint's.
            cmd.Parameters.Add("@si", SqlDbType.SmallInt).Value = (short)-300;
            // 200 is above sbyte's maximum of 127 but within tinyint's range of 0 to 255, which
            // checks that tinyint comes back as an unsigned byte.
            cmd.Parameters.Add("@ti", SqlDbType.TinyInt).Value = (byte)200;
            cmd.Parameters.Add("@b", SqlDbType.Bit).Value = true;
            // decimal(18,4) keeps four fraction digits, so 1234.5678 is stored without rounding.
            cmd.Parameters.Add("@d", SqlDbType.Decimal).Value = 1234.5678m;
            cmd.Parameters.Add("@m", SqlDbType.Money).Value = 99.99m;
            cmd.Parameters.Add("@f", SqlDbType.Float).Value = 1.5e10;
            cmd.Parameters.Add("@r", SqlDbType.Real).Value = 2.5f;
            cmd.Parameters.Add("@dt", SqlDbType.DateTime).Value = when;
            // Romanian diacritics in an nvarchar(50) parameter check that Unicode text survives
            // the round trip.
            cmd.Parameters.Add("@nv", SqlDbType.NVarChar, 50).Value = "Deviz ăîşţâ";
            cmd.Parameters.Add("@v", SqlDbType.VarChar, 50).Value = "ansi text";
            // 5000 characters is more than the 4000 a plain nvarchar parameter holds, so the value
            // has to travel as ntext.
            cmd.Parameters.Add("@nt", SqlDbType.NText).Value = new string('x', 5000);
            // 9000 characters is more than the 8000 a plain varchar holds.
            cmd.Parameters.Add("@t", SqlDbType.Text).Value = new string('y', 9000);
            // A size of -1 makes the parameter varbinary(max).
            cmd.Parameters.Add("@vb", SqlDbType.VarBinary, -1).Value = bytes;
            cmd.Parameters.Add("@img", SqlDbType.Image).Value = bytes;
            cmd.Parameters.Add("@g", SqlDbType.UniqueIdentifier).Value = g;
            // Open would throw on a connection that is already open, so the command comes back
            // from createSProcCommand with its connection closed; the caller opens it and closes
            // it again after executing.
            cmd.Connection.Open();
            // The procedure does not SET NOCOUNT ON, so its single INSERT reports 1 affected row.
            Assert.Equal(1, cmd.ExecuteNonQuery());
            cmd.Connection.Close();

            // and read back through FillDataTable with a command that carries parameters
            var sel = new SqlCommand("", new SqlConnection(utilDB.dataBaseConnectionString));
            // AddWithValue infers each parameter's type from the value: Guid becomes
            // uniqueidentifier, DateTime becomes datetime, and string becomes nvarchar.
            sel.Parameters.AddWithValue("@g", g);
            sel.Parameters.AddWithValue("@dt", when);
            // The lower-cased text differs from the stored "Deviz ăîşţâ" at least in the case of
            // its first letter, so the row is found only if nv compares without regard to case.
            sel.Parameters.AddWithValue("@nv", "DEVIZ ĂÎŞŢÂ".ToLowerInvariant());
            var dt = new DataTable();
            // sel was built with empty text; the query passed here runs with sel's parameters, and
            // a row comes back only if all three conditions match.
            utilDB.FillDataTable("SELECT * FROM Tipuri WHERE g = @g AND dt = @dt AND nv = @nv", dt, sel);
            // Select() with no filter returns every row, and Assert.Single requires exactly one.
            var r = Assert.Single(dt.Select());
            Assert.Equal(-123456, r["i"]);
            Assert.Equal(9000000000L, r["bi"]);
            Assert.Equal((short)-300, r["si"]);
            Assert.Equal((byte)200, r["ti"]);
            Assert.Equal(true, r["b"]);
            Assert.Equal(1234.5678m, r["d"]);
            Assert.Equal(99.99m, r["m"]);
            Assert.Equal(1.5e10, r["f"]);
            // A real column comes back as a float (Single), so it is widened before being compared
            // with the double 2.5.
            Assert.Equal(2.5, Convert.ToDouble(r["r"]));
            Assert.Equal(when, r["dt"]);
            Assert.Equal("Deviz ăîşţâ", r["nv"]);
            Assert.Equal("ansi text", r["v"]);
            Assert.Equal(new string('x', 5000), r["nt"]);
            Assert.Equal(new string('y', 9000), r["t"]);
            // Arrays are compared element by element, so all four bytes, including 0 and 255, must
            // come back unchanged.
            Assert.Equal(bytes, (byte[])r["vb"]);
            Assert.Equal(bytes, (byte[])r["img"]);
            Assert.Equal(g, r["g"]);

            // NULL of each type comes back as DBNull
            utilDB.executeNonQuery("INSERT INTO Tipuri (i) VALUES (NULL)");
            // Only i is named in the INSERT, and the table has no defaults, so every column of
            // this row is NULL.
            var dn = new DataTable();
            utilDB.FillDataTable("SELECT * FROM Tipuri WHERE i IS NULL", dn);
            Assert.Single(dn.Rows);
            foreach (DataColumn col in dn.Columns) Assert.Equal(DBNull.Value, dn.Rows[0][col]);
            // Even with no values in the row, the columns keep the CLR types of their declarations
            // instead of object.
            Assert.Equal(typeof(DateTime), dn.Columns["dt"].DataType);
            Assert.Equal(typeof(decimal), dn.Columns["d"].DataType);
            Assert.Equal(typeof(Guid), dn.Columns["g"].DataType);
        }

        [Fact]
        public void ErrorsReachSqlExceptionWithNumberAndMessage()
        {
            // Points utilDB at this test's database before its calls are used.
            _fx.UtilDB(_db);
            // utilDB's calls catch nothing: the error reaches their caller
            var e1 = Assert.Throws<SqlException>(() => utilDB.executeScalar("SELECT COUNT(*) FROM TabelInexistent"));
            // 208 is SQL Server's "Invalid object name" error.
            Assert.Equal(208, e1.Number);
            Assert.Contains("TabelInexistent", e1.Message);

            // A severity of 16 makes RAISERROR an error the client receives as a SqlException. %s
            // and %d are filled in from 'D1' and 7, and an error raised from text gets number
            // 50000.
            var e2 = Assert.Throws<SqlException>(() => utilDB.executeNonQuery("RAISERROR('Devizul %s are %d linii', 16, 1, 'D1', 7)"));
            Assert.Equal(50000, e2.Number);
            // Errors[0].Message holds just the formatted text; e2.Message, checked next, also
            // contains it.
            Assert.Equal("Devizul D1 are 7 linii", e2.Errors[0].Message);
            Assert.Contains("Devizul D1 are 7 linii", e2.Message);

            // One command, opened once, is reused through utilDB's ref overloads. Each call runs
            // its own SQL on the same connection.
            var cmm = new SqlCommand("", new SqlConnection(utilDB.dataBaseConnectionString));
            cmm.Connection.Open();
            utilDB.executeNonQuery("CREATE TABLE Unic (cod int PRIMARY KEY)", ref cmm);
            utilDB.executeNonQuery("INSERT INTO Unic VALUES (1)", ref cmm);
            var e3 = Assert.Throws<SqlException>(() => utilDB.executeNonQuery("INSERT INTO Unic VALUES (1)", ref cmm));
            // 2627 is the primary key violation raised by the second insert of key 1.
            Assert.Equal(2627, e3.Number);

            // the connection stays usable after an error
            Assert.Equal(1, Convert.ToInt32(utilDB.executeScalar("SELECT COUNT(*) FROM Unic", ref cmm)));
            cmm.Connection.Close();
        }

        [Fact]
        public void TransactionRollsBackAndCommits()
        {
            _fx.UtilDB(_db);
            utilDB.executeNonQuery("CREATE TABLE Miscari (cod int, valoare money)");
            // as the program's editors do: a connection to utilDB's database, a transaction, utilDB's calls in it
            var c = new SqlConnection(utilDB.dataBaseConnectionString);
            // The connection is opened by the caller, and t1 and then t2 are started on it.
            // utilDB's ref overloads run their statements inside whichever transaction they are
            // given.
            c.Open();
            var t1 = c.BeginTransaction();
            // The batch holds two single-row inserts, and ExecuteNonQuery reports their sum: 2.
            Assert.Equal(2, utilDB.executeNonQuery("INSERT INTO Miscari VALUES (1, 10) INSERT INTO Miscari VALUES (2, 20)", ref c, ref t1));
            Assert.Equal(2, Convert.ToInt32(utilDB.executeScalar("SELECT COUNT(*) FROM Miscari", ref c, ref t1)));
            var dt = new DataTable();
            // This FillDataTable overload takes the connection and the transaction, so it sees the
            // two rows the transaction has not committed.
            utilDB.FillDataTable("SELECT cod FROM Miscari", dt, c, t1);
            Assert.Equal(2, dt.Rows.Count);
            t1.Rollback();
            // The call without ref runs on utilDB's own connection after the rollback, and finds
            // both rows gone.
            Assert.Equal(0, Convert.ToInt32(utilDB.executeScalar("SELECT COUNT(*) FROM Miscari")));

            // After a rollback the same open connection can start a new transaction.
            var t2 = c.BeginTransaction();
            utilDB.executeNonQuery("INSERT INTO Miscari VALUES (3, 30)", ref c, ref t2);
            t2.Commit();
            c.Close();
            // Only the committed row (3, 30) is left, since rows 1 and 2 were rolled back. SUM of
            // the money column comes back as a decimal: 30.
            Assert.Equal(30m, Convert.ToDecimal(utilDB.executeScalar("SELECT SUM(valoare) FROM Miscari")));
        }

        [Fact]
        public void StoredProcedureGivesRowsOutputParameterAndReturnValue()
        {
            _fx.UtilDB(_db);
            utilDB.executeNonQuery("CREATE TABLE Parteneri (codPartener int PRIMARY KEY, atribute varchar(255))");
            // Two of the three partners, 1 and 3, have 'Constructii' in atribute.
            utilDB.executeNonQuery("INSERT INTO Parteneri VALUES (1, 'Constructii SA') INSERT INTO Parteneri VALUES (2, 'Instalatii SRL') INSERT INTO Parteneri VALUES (3, 'Constructii Vest')");
            // dbo.getParteneri as updateDBClient (step 000.0001) creates it, one statement a call
            utilDB.executeNonQuery("IF OBJECT_ID ( 'dbo.getParteneri', 'P' ) IS NOT NULL \r\nDROP PROCEDURE dbo.getParteneri; ");
            // CREATE PROCEDURE has to be the first statement of its batch, which is why the drop
            // before it is a separate call. Both parameters default to NULL, and four branches
            // choose the filter from which parameters are NULL.
            utilDB.executeNonQuery("CREATE PROCEDURE [dbo].[getParteneri] \r\n @atribute varchar(255) = NULL,@codPartener int = NULL  AS \r\n BEGIN\t\r\n" +
                    "   SET NOCOUNT ON;\r\n   if @atribute IS NULL\r\n   begin \r\n      if @codPartener is NULL \r\n          select * from parteneri \r\n" +
                    "      else \r\n         select * from parteneri where codPartener = @codPartener   End \r\n   else \r\n      if @codPartener is null \r\n" +
                    "        \tselect * from parteneri where atribute like '%'+@atribute+'%' \r\n      else \r\n" +
                    "         select * from parteneri where codPartener = @codPartener and atribute like '%'+@atribute+'%'\r\n End");
            // Only @atribute is given, so @codPartener takes its NULL default. The procedure then
            // filters on LIKE '%constructii%', which matches partners 1 and 3 only if the
            // comparison ignores case.
            var cmd = utilDB.createSProcCommand("getParteneri");
            cmd.Parameters.AddWithValue("@atribute", "constructii");
            var dt = new DataTable();
            utilDB.FillDataTable("getParteneri", dt, cmd);
            // Sorting by codPartener on the client fixes the order, so the assert does not depend
            // on the order the server returns rows.
            Assert.Equal(new[] { 1, 3 }, dt.Select("", "codPartener").Select(r => Convert.ToInt32(r["codPartener"])).ToArray());
            // The same command now carries both parameters, so the last branch runs: partner 3,
            // and only if its atribute also matches.
            cmd.Parameters.AddWithValue("@codPartener", 3);
            var dt2 = new DataTable();
            // A new table is filled so the second call's rows are not added to the first call's.
            utilDB.FillDataTable("getParteneri", dt2, cmd);
            Assert.Equal("Constructii Vest", Assert.Single(dt2.Select())["atribute"]);

            // LIKE @atribute + '%' is a prefix match, so it counts partners 1 and 3 (2 rows);
            // since the count is not 0, the procedure returns 5.
            utilDB.executeNonQuery("CREATE PROCEDURE numarParteneri @atribute varchar(255), @numar int OUTPUT AS\r\n" +
                    "BEGIN\r\n SELECT @numar = COUNT(*) FROM Parteneri WHERE atribute LIKE @atribute + '%'\r\n IF @numar = 0 RETURN 1\r\n RETURN 5\r\nEND");
            var np = utilDB.createSProcCommand("numarParteneri");
            np.Parameters.AddWithValue("@atribute", "constructii");
            var numar = np.Parameters.Add("@numar", SqlDbType.Int); numar.Direction = ParameterDirection.Output;
            // The parameter's name is not what matters here; ParameterDirection.ReturnValue makes
            // it receive RETURN's value.
            var rv = np.Parameters.Add("@RETURN_VALUE", SqlDbType.Int); rv.Direction = ParameterDirection.ReturnValue;
            np.Connection.Open();
            // Output and return values are only filled in once execution has finished, which is
            // why they are read after ExecuteNonQuery.
            np.ExecuteNonQuery();
            np.Connection.Close();
            Assert.Equal(2, numar.Value);
            Assert.Equal(5, rv.Value);

            var missing = utilDB.createSProcCommand("nuExista");
            missing.Connection.Open();
            // 2812 is the "could not find stored procedure" error.
            Assert.Equal(2812, Assert.Throws<SqlException>(() => missing.ExecuteNonQuery()).Number);
            missing.Connection.Close();
        }

        [Fact]
        public void TempTableBelongsToItsConnection()
        {
            using (var c = Open())
            {
                // A # name makes a local temporary table, which belongs to this session.
                Exec(c, "CREATE TABLE #lucru (cod int, den nvarchar(20))");
                Exec(c, "INSERT INTO #lucru VALUES (1, 'a') INSERT INTO #lucru VALUES (2, 'b')");
                // SELECT INTO creates #copie from the single row with cod > 1, so #copie holds cod
                // 2 * 10 = 20.
                Exec(c, "SELECT cod * 10 AS cod, den INTO #copie FROM #lucru WHERE cod > 1");
                Assert.Equal(20, Convert.ToInt32(Scalar(c, "SELECT cod FROM #copie")));
                // A second connection is a different session, so it cannot see #lucru and gets
                // error 208.
                using (var other = Open())
                    Assert.Equal(208, Assert.Throws<SqlException>(() => Scalar(other, "SELECT COUNT(*) FROM #lucru")).Number);
                Exec(c, "DROP TABLE #lucru");
                // After the drop, OBJECT_ID returns NULL, which Scalar gives back as DBNull. The
                // as int? turns that into null, whereas a live table's id would be a non-null int.
                Assert.Null(Scalar(c, "SELECT OBJECT_ID('tempdb..#lucru')") as int?);
            }
        }

        [Fact]
        public void IdentityAndScopeIdentity()
        {
            using (var c = Open())
            {
                // IDENTITY(1,1) numbers rows 1, 2, ... in steps of 1.
                Exec(c, "CREATE TABLE Devize (codDeviz int IDENTITY(1,1) NOT NULL, denumire nvarchar(100), CONSTRAINT PK_Devize PRIMARY KEY (codDeviz))");
                Exec(c, "CREATE TABLE Jurnal (x int)");
                // SCOPE_IDENTITY at the end of the batch gives the last identity value made in
                // this scope. Jurnal has no identity column, so that value comes from the Devize
                // insert.
                var ins = new SqlCommand("INSERT INTO Devize (denumire) VALUES (@d); INSERT INTO Jurnal VALUES (77); SELECT SCOPE_IDENTITY()", c);
                ins.Parameters.AddWithValue("@d", "Primul");
                Assert.Equal(1, Convert.ToInt32(ins.ExecuteScalar()));
                ins.Parameters["@d"].Value = "Al doilea";
                Assert.Equal(2, Convert.ToInt32(ins.ExecuteScalar()));
                // @@IDENTITY is the session's last identity value, so a separate command on the
                // same connection still reads 2.
                Assert.Equal(2, Convert.ToInt32(Scalar(c, "SELECT @@IDENTITY")));
                Assert.Equal("Al doilea", Scalar(c, "SELECT denumire FROM Devize WHERE codDeviz = 2"));
            }
        }

        [Fact]
        public void BulkCopyInsertsRowsInsideTheTransaction()
        {
            using (var c = Open())
            {
                Exec(c, "CREATE TABLE Indicatoare (codIndicator int IDENTITY(1,1) PRIMARY KEY, Simbol nvarchar(20), Denumire nvarchar(255), Valoare decimal(18,2), Data datetime)");
                var dt = new DataTable();
                // With no column mappings, SqlBulkCopy maps source columns to the table's columns
                // by position, so these are added in the table's order.
                dt.Columns.Add("codIndicator", typeof(int)); dt.Columns.Add("Simbol", typeof(string)); dt.Columns.Add("Denumire", typeof(string));
                dt.Columns.Add("Valoare", typeof(decimal)); dt.Columns.Add("Data", typeof(DateTime));
                // 250 rows; source keys run from 1000 to 1249, and row i has Valoare i * 0.5.
                for (int i = 0; i < 250; i++) dt.Rows.Add(1000 + i, "S" + i, "Indicator " + i, i * 0.5m, new DateTime(2020, 1, 1).AddDays(i));
                var tran = c.BeginTransaction();
                // With the external transaction, the rows are written inside tran and can be
                // undone by its rollback.
                using (var bulk = new SqlBulkCopy(c, SqlBulkCopyOptions.Default, tran) { DestinationTableName = "Indicatoare" })
                    bulk.WriteToServer(dt);
                // The count must run in tran: the connection has a pending transaction, and only
                // tran sees its uncommitted rows.
                Assert.Equal(250, Convert.ToInt32(Scalar(c, "SELECT COUNT(*) FROM Indicatoare", tran)));
                tran.Rollback();
                Assert.Equal(0, Convert.ToInt32(Scalar(c, "SELECT COUNT(*) FROM Indicatoare")));

                // Default options do not include KeepIdentity, so the source's codIndicator values
                // are ignored and the server assigns the identity values.
                using (var bulk = new SqlBulkCopy(c) { DestinationTableName = "Indicatoare" })
                    bulk.WriteToServer(dt);
                // the identity column is the server's: rows are numbered from 1, not from the source
                Assert.Equal(250, Convert.ToInt32(Scalar(c, "SELECT MAX(codIndicator) FROM Indicatoare")));
                // S249 is row i = 249, so Valoare is 249 * 0.5 = 124.5.
                Assert.Equal(124.5m, Convert.ToDecimal(Scalar(c, "SELECT Valoare FROM Indicatoare WHERE Simbol = 'S249'")));
            }
        }

        [Fact]
        public void SelectIntoKeepsTheColumnsLength()
        {
            using (var c = Open())
            {
                // as the resources import stages its rows: an empty copy of the table, filled by a bulk copy
                Exec(c, "CREATE TABLE Manopera (codManopera bigint NOT NULL, Denumire nvarchar(255) NULL)");
                // No row has codManopera = -1, so SELECT INTO creates an empty xxxManopera with
                // Manopera's columns, types and lengths.
                Exec(c, "SELECT * INTO xxxManopera FROM Manopera WHERE codManopera=-1");
                var dt = new DataTable();
                // The columns are in the table's order, because the bulk copy maps them by
                // position.
                dt.Columns.Add("codManopera", typeof(long)); dt.Columns.Add("Denumire", typeof(string));
                dt.Rows.Add(7L, "Zidar categoria a III-a");
                using (var bulk = new SqlBulkCopy(c) { DestinationTableName = "xxxManopera" })
                    bulk.WriteToServer(dt);
                // The whole name reads back, showing Denumire kept nvarchar(255) through SELECT
                // INTO.
                Assert.Equal("Zidar categoria a III-a", Scalar(c, "SELECT Denumire FROM xxxManopera WHERE codManopera = 7"));
            }
        }

        [Fact]
        public void UpdateAndDeleteWithJoinedFrom()
        {
            using (var c = Open())
            {
                Exec(c, "CREATE TABLE Resurse (cod int, pret money, grupa int) CREATE TABLE Grupe (grupa int, coef decimal(9,2))");
                // Resource 3 is in group 3, which has no row in Grupe.
                Exec(c, "INSERT INTO Resurse VALUES (1, 10, 1) INSERT INTO Resurse VALUES (2, 10, 2) INSERT INTO Resurse VALUES (3, 10, 3) " +
                        "INSERT INTO Grupe VALUES (1, 1.5) INSERT INTO Grupe VALUES (2, 2)");
                // The inner join updates only resources whose group exists: 1 becomes 10 * 1.5 =
                // 15 and 2 becomes 10 * 2 = 20.
                Assert.Equal(2, Exec(c, "UPDATE r SET r.pret = r.pret * g.coef FROM Resurse r INNER JOIN Grupe g ON g.grupa = r.grupa"));
                // The LEFT JOIN with IS NULL picks the one resource without a group, resource 3,
                // and deletes it.
                Assert.Equal(1, Exec(c, "DELETE r FROM Resurse r LEFT JOIN Grupe g ON g.grupa = r.grupa WHERE g.grupa IS NULL"));
                var dt = new DataTable();
                new SqlDataAdapter("SELECT cod, pret FROM Resurse ORDER BY cod", c).Fill(dt);
                Assert.Equal(2, dt.Rows.Count);
                Assert.Equal(15m, dt.Rows[0]["pret"]);
                Assert.Equal(20m, dt.Rows[1]["pret"]);
            }
        }
            [Fact]
        public void TriggerBodiesSeeUpdateOfColumnAndKeepTheirInsertedRows()
        {
            using (var c = Open())
            {
                // The four tables form a chain: Indicatoare, then Capitole, then Articole, then
                // Variante, with each level's codUtilizator copied down by the triggers.
                Exec(c, "CREATE TABLE Indicatoare (codIndicator bigint PRIMARY KEY, Denumire varchar(255), codUtilizator int) " +
                        "CREATE TABLE Capitole (codCapitol bigint PRIMARY KEY, codIndicator bigint, codUtilizator int) " +
                        "CREATE TABLE Articole (codArticol bigint PRIMARY KEY, codCapitol bigint, codUtilizator int) " +
                        "CREATE TABLE Variante (codVarianta bigint PRIMARY KEY, codArticol bigint, codUtilizator int)");
                // the codUtilizator triggers as step 000.0049 creates them (each fires the next: nested triggers)
                Exec(c, "CREATE TRIGGER simbolDenumireArticolModificat ON Articole FOR UPDATE\r\nAS\r\nIF UPDATE(codUtilizator)\r\nBEGIN \r\n" +
                        "\tUPDATE Variante  \r\n\t    SET Variante.codUtilizator = Articole.codUtilizator\r\n" +
                        "\t    FROM Articole INNER JOIN Variante ON Variante.codArticol=Articole.codarticol\r\nEND");
                // This trigger sets both Articole and Variante. The Articole update also fires
                // Articole's trigger, which sets Variante again.
                Exec(c, "CREATE TRIGGER simbolCapitolModificat ON Capitole FOR UPDATE\r\nAS\r\nIF UPDATE(codUtilizator)\r\nBEGIN \r\n" +
                        "\tUPDATE Articole  \r\n\t    SET Articole.codUtilizator = Capitole.codUtilizator\r\n" +
                        "\t    FROM Capitole INNER JOIN Articole ON Articole.codCapitol = Capitole.codCapitol\r\n" +
                        "\tUPDATE Variante  \r\n\t    SET Variante.codUtilizator = Capitole.codUtilizator\r\n" +
                        "\t    FROM (Capitole INNER JOIN Articole ON Articole.codCapitol = Capitole.codCapitol)\r\n\t\t\tINNER JOIN Variante ON Variante.codArticol=Articole.codarticol\r\nEND");
                Exec(c, "CREATE TRIGGER simbolIndicatorModificat ON Indicatoare FOR UPDATE\r\nAS\r\nIF UPDATE(codUtilizator)\r\nBEGIN \r\n" +
                        "\tUPDATE Capitole  \r\n\t    SET Capitole.codUtilizator = Indicatoare.codUtilizator\r\n" +
                        "\t    FROM Indicatoare INNER JOIN Capitole ON Capitole.codIndicator = Indicatoare.codIndicator\r\nEND");
                // One row per level, linked 1 → 10 → 100 → 1000, all starting with codUtilizator
                // 0.
                Exec(c, "INSERT INTO Indicatoare VALUES (1, 'Drumuri', 0) INSERT INTO Capitole VALUES (10, 1, 0) " +
                        "INSERT INTO Articole VALUES (100, 10, 0) INSERT INTO Variante VALUES (1000, 100, 0)");

                // Setting codUtilizator to 7 fires the Indicatoare trigger, which updates
                // Capitole, whose trigger updates Articole and Variante. The triggers join whole
                // tables rather than inserted, so every linked row is set.
                Assert.Equal(1, Exec(c, "UPDATE Indicatoare SET codUtilizator = 7 WHERE codIndicator = 1"));
                Assert.Equal(7, Convert.ToInt32(Scalar(c, "SELECT codUtilizator FROM Variante WHERE codVarianta = 1000")));
                // codUtilizator not in the SET list: UPDATE(codUtilizator) is false, the body is skipped
                Exec(c, "UPDATE Variante SET codUtilizator = 3");
                // Only Denumire changes, so UPDATE(codUtilizator) is false in the Indicatoare
                // trigger. Variante keeps the 3 set just before instead of going back to 7.
                Exec(c, "UPDATE Indicatoare SET Denumire = 'Poduri'");
                Assert.Equal(3, Convert.ToInt32(Scalar(c, "SELECT codUtilizator FROM Variante")));

                // a trigger in the form of UpdateWBSStructura (step 000.0077): it updates its own table
                // (no recursion), fires another trigger of the table and reads inserted afterwards
                Exec(c, "CREATE TABLE Structura (codStructura bigint PRIMARY KEY, codParinte bigint, Pozitie int, TIP_WBS int, WBS varchar(255), codUtilizator int, coduri varchar(255))");
                // For each updated row, the cursor sets its WBS to its own Pozitie and its
                // codUtilizator to 1; that fires the other trigger below. It then appends the new
                // Pozitie, read from inserted, to each child's WBS.
                Exec(c, "CREATE TRIGGER [dbo].[UpdateWBSStructura] \r\n     ON  [dbo].[Structura] \r\n   AFTER UPDATE \r\nAS \r\nBEGIN\r\nSET NOCOUNT ON;\r\n" +
                        "\tdeclare @codStructura bigint\r\n" +
                        "IF UPDATE(WBS) OR UPDATE(TIP_WBS) OR UPDATE(Pozitie)\r\nBEGIN\r\n" +
                        "Declare cursorul CURSOR FOR SELECT codStructura from inserted\r\nopen cursorul\r\nFETCH cursorul into @codStructura\r\n" +
                        "while (@@fetch_status=0)\r\nbegin\r\n" +
                        "\tdeclare @pozitie int\r\n" +
                        "\tupdate Structura set WBS = CAST(Pozitie AS Varchar), codUtilizator = 1 where codStructura = @codStructura\r\n" +
                        "\tselect @pozitie = pozitie from inserted where codStructura = @codStructura\r\n" +
                        "\tUPDATE Structura SET WBS = WBS + '.' + CAST(@pozitie AS Varchar) where codParinte = @codStructura\r\n" +
                        "\tFETCH cursorul into @codStructura\r\nend\r\nclose cursorul\r\ndeallocate cursorul\r\nEND\r\nEND");
                // When codUtilizator is in the SET list, this sets coduri to '_' + codUtilizator +
                // '_' for each updated row.
                Exec(c, "CREATE TRIGGER UpdateOwnerSet_coduriUseriCuDreptConcatenati\r\n   ON Structura\r\n   AFTER UPDATE\r\nAS \r\nBEGIN\r\n\tSET NOCOUNT ON;\r\n" +
                        "\tIF UPDATE(codUtilizator)\r\n\tBEGIN\r\n\t\tUPDATE Structura SET coduri = '_' + CAST(codUtilizator AS VARCHAR(MAX)) + '_' WHERE codStructura IN (SELECT codStructura FROM INSERTED)\r\n\tEND\r\nEND");
                // Row 2 is the child of row 1 and starts with WBS 'x'.
                Exec(c, "INSERT INTO Structura (codStructura, codParinte, Pozitie, TIP_WBS, WBS) VALUES (1, NULL, 2, 0, '') " +
                        "INSERT INTO Structura (codStructura, codParinte, Pozitie, TIP_WBS, WBS) VALUES (2, 1, 5, 0, 'x')");
                // Setting row 1's Pozitie to 3 makes its WBS '3' and its codUtilizator 1; the
                // second trigger then gives coduri '_1_'. inserted still holds Pozitie 3, so child
                // 2's WBS becomes 'x' + '.' + '3' = 'x.3'.
                Assert.Equal(1, Exec(c, "UPDATE Structura SET Pozitie = 3 WHERE codStructura = 1"));
                var dt = new DataTable();
                new SqlDataAdapter("SELECT codStructura, WBS, coduri FROM Structura ORDER BY codStructura", c).Fill(dt);
                Assert.Equal("3", dt.Rows[0]["WBS"]);
                Assert.Equal("_1_", dt.Rows[0]["coduri"]);
                Assert.Equal("x.3", dt.Rows[1]["WBS"]);
                // a trigger's statement that reads inserted and fires another trigger
                Exec(c, "UPDATE Structura SET codUtilizator = 4 WHERE codStructura = 2");
                // SET codUtilizator alone skips the WBS trigger's body, since none of WBS, TIP_WBS
                // or Pozitie is in the list. The second trigger still writes '_4_'.
                Assert.Equal("_4_", Scalar(c, "SELECT coduri FROM Structura WHERE codStructura = 2"));
            }
        }

        [Fact]
        public void UpdateWhoseTargetStandsInANestedJoin()
        {
            using (var c = Open())
            {
                // Chapter 20's Simbol is nvarchar(max) while the other levels use varchar, so the
                // join on Simbol compares values of mixed types.
                Exec(c, "CREATE TABLE Indicatoare (codIndicator bigint PRIMARY KEY, codColectie bigint, Denumire varchar(255), Simbol varchar(255)) " +
                        "CREATE TABLE Capitole (codCapitol bigint PRIMARY KEY, codIndicator bigint, Denumire varchar(255), Simbol nvarchar(max)) " +
                        "CREATE TABLE Articole (codArticol bigint PRIMARY KEY, codCapitol bigint, Denumire varchar(255), Simbol varchar(255))");
                // collection 1 holds indicator 1 / chapter 10; the user's copy is indicator 2 / chapter 20
                Exec(c, "INSERT INTO Indicatoare VALUES (1, 1, 'Drumuri', 'D') INSERT INTO Indicatoare VALUES (2, 5, 'Drumuri', 'D') " +
                        "INSERT INTO Capitole VALUES (10, 1, 'Terasamente', 'T') INSERT INTO Capitole VALUES (20, 2, 'Terasamente', 'T') " +
                        "INSERT INTO Articole VALUES (11, 10, 'Sapatura', 'S1') " +
                        "INSERT INTO Articole VALUES (50000001, 20, 'Umplutura', 'U1') INSERT INTO Articole VALUES (50000002, 20, 'Sapatura', 'S1')");
                // sqlUpdateArticole of step 130.0000
                string sql = "UPDATE    Articole\r\n" +
                    "SET              codCapitol = CapitoleColProprie.codCapitol\r\n" +
                    "FROM         Indicatoare AS IndicatoareColProprie INNER JOIN\r\n" +
                    "                      Capitole AS CapitoleColProprie ON IndicatoareColProprie.codIndicator = CapitoleColProprie.codIndicator INNER JOIN\r\n" +
                    "                      Articole INNER JOIN\r\n" +
                    "                      Capitole ON Articole.codCapitol = Capitole.codCapitol INNER JOIN\r\n" +
                    "                      Indicatoare ON Capitole.codIndicator = Indicatoare.codIndicator ON CapitoleColProprie.Denumire = Capitole.Denumire AND \r\n" +
                    "                      CapitoleColProprie.Simbol = Capitole.Simbol LEFT OUTER JOIN\r\n" +
                    "                      Articole AS ArticoleColProprie ON CapitoleColProprie.codCapitol = ArticoleColProprie.codCapitol AND Articole.Denumire = ArticoleColProprie.Denumire AND \r\n" +
                    "                      Articole.Simbol = ArticoleColProprie.Simbol\r\n" +
                    "WHERE     (Indicatoare.codColectie <> 1) AND (Articole.codArticol >= 50000000) AND (ArticoleColProprie.codArticol IS NULL) AND (IndicatoareColProprie.codColectie = 1)";
                // Only article 50000001 qualifies. It is in chapter 20 under indicator 2
                // (collection 5), and chapter 10 of collection 1 has the same Denumire and Simbol.
                // Chapter 10 has no 'Umplutura'/'U1' twin, so the LEFT JOIN gives NULL. Article
                // 50000002 matches article 11 there, and article 11 itself is below 50000000.
                Assert.Equal(1, Exec(c, sql));
                Assert.Equal(10, Convert.ToInt32(Scalar(c, "SELECT codCapitol FROM Articole WHERE codArticol = 50000001")));
                // the article with a twin in collection 1 stays where it was
                Assert.Equal(20, Convert.ToInt32(Scalar(c, "SELECT codCapitol FROM Articole WHERE codArticol = 50000002")));
            }
        }

        [Fact]
        public void TableKeyAfterLastColumnWithoutCommaAndDropOfUnknownConstraint()
        {
            using (var c = Open())
            {
                // step 104.0013: the key clause follows the last column without a comma
                Exec(c, "CREATE TABLE [dbo].[DrepturiAcces](\r\n\t[ID] [int] NOT NULL,\r\n" +
                        "\t[DreptAcces] [varchar](50) COLLATE SQL_Latin1_General_CP1_CI_AS NULL,\r\n   [codGrup] int null\r\n" +
                        " CONSTRAINT [PK_DreptAcces] PRIMARY KEY CLUSTERED \r\n(\r\n\t[ID] ASC\r\n)WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]\r\n) ON [PRIMARY]");
                // Each INSERT is a separate call, formatted the way the program's scripts lay them
                // out.
                Exec(c, "INSERT INTO [dbo].[DrepturiAcces]\r\n           ([ID],[DreptAcces],[codGrup])\r\n     VALUES\r\n           (1,'Administrare baze de date',1)");
                Exec(c, "INSERT INTO [dbo].[DrepturiAcces]\r\n           ([ID],[DreptAcces],[codGrup])\r\n     VALUES\r\n           (2,'Administrare conturi',1)");
                // The duplicate ID 2 is refused with 2627, which shows the key clause written
                // without a comma did create the primary key.
                Assert.Equal(2627, Assert.Throws<SqlException>(() => Exec(c, "INSERT INTO DrepturiAcces (ID, DreptAcces, codGrup) VALUES (2, 'x', 2)")).Number);
                // step 169.0002: a key of two columns in the same form
                Exec(c, "   CREATE TABLE Link_ComparativInvestitii_ConfiguratiiColoane\r\n   (\r\n\t      codComparativ          BIGINT NOT NULL\r\n" +
                        "\t    , Tip                    BIGINT NOT NULL\r\n\t    , codConfiguratieColoane BIGINT NOT NULL\r\n" +
                        "       CONSTRAINT [PK_Link_ComparativInvestitii_ConfiguratiiColoane] PRIMARY KEY CLUSTERED \r\n       (\r\n\t        codComparativ ASC\r\n" +
                        "\t      , Tip           ASC\r\n       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]\r\n   ) ON [PRIMARY]");
                // These two rows differ only in Tip, so both satisfy the two-column key.
                Exec(c, "INSERT INTO Link_ComparativInvestitii_ConfiguratiiColoane VALUES (1, 1, 5) INSERT INTO Link_ComparativInvestitii_ConfiguratiiColoane VALUES (1, 2, 5)");
                // (1, 1) repeats the key even though codConfiguratieColoane differs, so the third
                // column is not part of the key.
                Assert.Equal(2627, Assert.Throws<SqlException>(() => Exec(c, "INSERT INTO Link_ComparativInvestitii_ConfiguratiiColoane VALUES (1, 1, 6)")).Number);

                // DROP CONSTRAINT: a name the table has goes; another is an error (step 104.0007 tries two names for the key)
                Exec(c, "CREATE TABLE DrepturiAccesAtribuite (IdUtilizator int, IdDrepturiAcces int)");
                // WITH NOCHECK adds the foreign key without checking the rows already in the
                // table.
                Exec(c, "ALTER TABLE [dbo].[DrepturiAccesAtribuite]  WITH NOCHECK ADD  CONSTRAINT [FK_DrepturiAccesAtribuite_DrepturiAcces] FOREIGN KEY([IdDrepturiAcces])\r\nREFERENCES [dbo].[DrepturiAcces] ([ID])");
                Exec(c, "ALTER TABLE [dbo].[DrepturiAccesAtribuite] DROP CONSTRAINT [FK_DrepturiAccesAtribuite_DrepturiAcces]");
                // 3728 is the "is not a constraint" error: the constraint was dropped on the line
                // before.
                Assert.Equal(3728, Assert.Throws<SqlException>(() => Exec(c, "ALTER TABLE [dbo].[DrepturiAccesAtribuite] DROP CONSTRAINT [FK_DrepturiAccesAtribuite_DrepturiAcces]")).Number);
                // The table's key is named PK_DreptAcces, so this other name also gets 3728.
                Assert.Equal(3728, Assert.Throws<SqlException>(() => Exec(c, "ALTER TABLE DrepturiAcces DROP CONSTRAINT PK__DrepturiA__3214EC27")).Number);
                Exec(c, "ALTER TABLE DrepturiAcces DROP CONSTRAINT PK_DreptAcces");
                Exec(c, "INSERT INTO DrepturiAcces (ID, DreptAcces, codGrup) VALUES (2, 'x', 2)");
            }
        }

        [Fact]
        public void InvalidColumnMessageNamesTheColumnAlone()
        {
            using (var c = Open())
            {
                // a version-000 database: Versiune has no Tip yet (FrmSelectDB.TipBD looks for 'Tip' in the message)
                Exec(c, "CREATE TABLE Versiune (Versiune varchar(255)) CREATE TABLE ISUQID_NOSELXXXDATA (ID int)");
                // Neither table has a Tip column, so the query fails before any row is read.
                var e = Assert.Throws<SqlException>(() => new SqlDataAdapter("SELECT Versiune.Tip AS TipV, ISUQID_NOSELXXXDATA.Tip AS TipI FROM Versiune CROSS JOIN ISUQID_NOSELXXXDATA", c).Fill(new DataTable()));
                Assert.Equal(207, e.Number);
                // The message quotes the column as 'Tip', without its table prefix; that is the
                // text a check on the message would look for.
                Assert.Contains("'Tip'", e.Message);
            }
        }
            [Fact]
        public void AlterTableAddAndDropColumnsOfATableWithRows()
        {
            using (var c = Open())
            {
                Exec(c, "CREATE TABLE Structura (codStructura bigint PRIMARY KEY, TipComasare int, DataInceputGantt datetime, DataSfarsitGantt datetime, tinContDS bit) " +
                        "INSERT INTO Structura (codStructura) VALUES (1)");
                // step 000.0067: a nullable column's default is for rows added later
                Exec(c, "ALTER TABLE Structura ADD TIP_WBS INTEGER DEFAULT 1");
                // Row 2 is inserted after the ALTER, so it gets the default.
                Exec(c, "INSERT INTO Structura (codStructura) VALUES (2)");
                // Row 1 existed before the nullable column was added without WITH VALUES, so it
                // holds NULL.
                Assert.Equal(DBNull.Value, Scalar(c, "SELECT TIP_WBS FROM Structura WHERE codStructura = 1"));
                Assert.Equal(1, Convert.ToInt32(Scalar(c, "SELECT TIP_WBS FROM Structura WHERE codStructura = 2")));
                // step 138.0008: NOT NULL with a default that is an expression fills the rows there are
                Exec(c, "ALTER TABLE Structura      ADD PastreazaPozitia BIT NOT NULL DEFAULT CAST(0 AS BIT)");
                // Both rows, old and new, are filled with 0.
                Assert.Equal(2, Convert.ToInt32(Scalar(c, "SELECT COUNT(*) FROM Structura WHERE PastreazaPozitia = 0")));
                // step 375.0000: DROP Column a, b, c drops every column named
                Exec(c, "ALTER TABLE Structura DROP Column TipComasare, DataInceputGantt, DataSfarsitGantt, tinContDS");
                // The columns left are read back in table order: added columns go at the end,
                // after codStructura.
                var dt = new DataTable();
                new SqlDataAdapter("SELECT * FROM Structura", c).Fill(dt);
                Assert.Equal(new[] { "codStructura", "TIP_WBS", "PastreazaPozitia" }, dt.Columns.Cast<DataColumn>().Select(x => x.ColumnName).ToArray());
            }
        }

        [Fact]
        public void UpdateFromItsOwnTableReadsUnqualifiedColumnsOfTheTarget()
        {
            using (var c = Open())
            {
                // Both rows have codParinte 0, so each joins the single #T row, whose Nr is 5.
                Exec(c, "CREATE TABLE Structura (codStructura bigint PRIMARY KEY, codParinte bigint, Denumire varchar(255), Pozitie int) " +
                        "INSERT INTO Structura VALUES (1, 0, ' A ', 0) INSERT INTO Structura VALUES (2, 0, 'B ', 0) " +
                        "CREATE TABLE #T (codParinte bigint, Nr int) INSERT INTO #T VALUES (0, 5)");
                // UtilInv_2011.RecalculeazaPozitiiStructura after the upgrade
                Exec(c, "UPDATE Structura SET Denumire = LTRIM(RTRIM(Denumire)), Pozitie = 1 + codStructura - #T.Nr FROM Structura INNER JOIN #T ON Structura.codParinte = #T.codParinte WHERE Denumire <> ''");
                // Unqualified Denumire resolves to Structura, since #T has no such column. ' A '
                // is trimmed to 'A'.
                Assert.Equal("A", Scalar(c, "SELECT Denumire FROM Structura WHERE codStructura = 1"));
                // Row 2's Pozitie is 1 + 2 - 5 = -2.
                Assert.Equal(-2, Convert.ToInt32(Scalar(c, "SELECT Pozitie FROM Structura WHERE codStructura = 2")));
            }
        }

        [Fact]
        public void StringFunctionsOfAnEmptyTableGiveTextColumns()
        {
            using (var c = Open())
            {
                Exec(c, "CREATE TABLE Utilaj (codUtilaj bigint PRIMARY KEY, Denumire varchar(255))");
                // steps 000.0075 and 000.0082 fill the groups' table and then add 'Diverse' to it
                var dt = new DataTable();
                // The table is empty, so the column types can come only from the expressions over
                // the varchar column. substring starts at 0 here.
                new SqlDataAdapter("select distinct case when charindex(' ', denumire) = 0 then denumire else substring(denumire, 1, charindex(' ', denumire)) end as Denumire, " +
                                   "substring(Denumire, 0, charindex(' dis', Denumire)) as Grupa from Utilaj order by Denumire", c).Fill(dt);
                // Even with no rows, both computed columns come back typed as string rather than
                // object.
                Assert.Equal(typeof(string), dt.Columns["Denumire"].DataType);
                Assert.Equal(typeof(string), dt.Columns["Grupa"].DataType);
            }
        }
    }
}
