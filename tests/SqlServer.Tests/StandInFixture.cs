// Starts the SQL Server stand-in for the tests, or uses the one already listening on the port in
// SQLSERVER_STANDIN_PORT. Started here: "dotnet stubs/SqlServer/bin/Debug/SqlServer.dll <free port>
// <temp folder>", ended when the tests end. UtilDB points the program's settings at it.
using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using GarneTo.Utilitare;
using Microsoft.Win32;
using Xunit;

namespace SqlServer.Tests
{
    public class StandInFixture : IDisposable
    {
        public int Port { get; }
        Process _process;
        string _data;

        public StandInFixture()
        {
            string env = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT");
            if (!string.IsNullOrEmpty(env)) { Port = int.Parse(env); return; }
            string dir = AppDomain.CurrentDomain.BaseDirectory;
            string dll = Path.GetFullPath(Path.Combine(dir, "..", "..", "..", "..", "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll"));
            if (!File.Exists(dll)) throw new FileNotFoundException("Build the stand-in first: dotnet build stubs/SqlServer", dll);
            var l = new TcpListener(IPAddress.Loopback, 0);
            l.Start(); Port = ((IPEndPoint)l.LocalEndpoint).Port; l.Stop();
            _data = Path.Combine(Path.GetTempPath(), "sqlstandin-tests-" + Guid.NewGuid().ToString("N"));
            var psi = new ProcessStartInfo("dotnet", "\"" + dll + "\" " + Port + " \"" + _data + "\"")
            { UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true, CreateNoWindow = true };
            _process = Process.Start(psi);
            _process.OutputDataReceived += (s, e) => { };
            _process.ErrorDataReceived += (s, e) => { };
            _process.BeginOutputReadLine(); _process.BeginErrorReadLine();
            for (int i = 0; i < 200; i++)
            {
                try { using (var c = new TcpClient()) { c.Connect(IPAddress.Loopback, Port); return; } }
                catch (SocketException) { Thread.Sleep(100); }
            }
            throw new InvalidOperationException("The stand-in did not start on port " + Port);
        }

        public string ConnectionString(string database) =>
            "Data Source=127.0.0.1," + Port + ";Initial Catalog=" + database + ";User ID=sa;Password=x;Connection TimeOut=30;Pooling=False";

        /// <summary>A new empty database for one test class.</summary>
        public string NewDatabase(string prefix)
        {
            string name = prefix + "_" + Guid.NewGuid().ToString("N").Substring(0, 8);
            using (var c = new SqlConnection(ConnectionString("master")))
            {
                c.Open();
                new SqlCommand("CREATE DATABASE [" + name + "]", c).ExecuteNonQuery();
            }
            return name;
        }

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
            if (_process != null)
            {
                try { if (!_process.HasExited) _process.Kill(); _process.WaitForExit(5000); } catch { }
                try { Directory.Delete(_data, true); } catch { }
            }
        }
    }

    [CollectionDefinition("StandIn")]
    public class StandInCollection : ICollectionFixture<StandInFixture> { }
}
