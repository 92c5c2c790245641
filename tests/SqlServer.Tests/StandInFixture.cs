// The SQL Server stand-in for the tests (tests/ServerSqlStandIn starts it, or uses the one already
// listening on the port in SQLSERVER_STANDIN_PORT), ended when the tests end. UtilDB points the
// program's settings at it.
using System;
using System.Data.SqlClient;
using System.Linq;
using GarneTo.Utilitare;
using Microsoft.Win32;
using ServerSqlStandIn;
using Xunit;

namespace SqlServer.Tests
{
    public class StandInFixture : IDisposable
    {
        readonly ServerSql _server = new ServerSql("tests");

        public int Port => _server.Port;

        public string ConnectionString(string database) => _server.SirConectare(database);

        /// <summary>A new empty database for one test class.</summary>
        public string NewDatabase(string prefix) => _server.BazaDateNoua(prefix);

        const string CaleRegistru = @"Software\GarneTo\ISDP\Optiuni de configurare";
        static readonly string[] Setari = { "NumeServer", "ServerAuthenticationMode", "ServerUserName", "ServerPassword", "NumeBazaDate" };
        object[] _setariVechi;

        /// <summary>
        /// Makes the database the one 008's utilDB works on, as the program's start does: the settings
        /// utilDB reads from the registry point at the stand-in (the old values come back in Dispose),
        /// and the database has the Versiune table utilDB.denumireBazaDate looks for.
        /// </summary>
        public void UtilDB(string database)
        {
            using (var c = new SqlConnection(ConnectionString(database)))
            {
                c.Open();
                new SqlCommand("CREATE TABLE Versiune (Versiune varchar(255))", c).ExecuteNonQuery();
            }
            using (var k = Registry.CurrentUser.CreateSubKey(CaleRegistru))
            {
                if (_setariVechi == null) _setariVechi = Setari.Select(n => k.GetValue(n)).ToArray();
                k.SetValue("NumeServer", "127.0.0.1," + Port);
                k.SetValue("ServerAuthenticationMode", 1);
                k.SetValue("ServerUserName", "sa");
                k.SetValue("ServerPassword", "x");
            }
            utilDB.get_caleServer(false);
            utilDB.denumireBazaDate = database;
            Assert.Equal(database, utilDB.denumireBazaDate);
        }

        public void Dispose()
        {
            if (_setariVechi != null)
                using (var k = Registry.CurrentUser.CreateSubKey(CaleRegistru))
                    for (int i = 0; i < Setari.Length; i++)
                        if (_setariVechi[i] == null) k.DeleteValue(Setari[i], false); else k.SetValue(Setari[i], _setariVechi[i]);
            _server.Dispose();
        }
    }

    [CollectionDefinition("StandIn")]
    public class StandInCollection : ICollectionFixture<StandInFixture> { }
}
