// Start helper for the SQL Server stand-in (stubs/SqlServer); not part of the program.
// It does what an installation does on Windows, here and through the stand-in:
//  - builds the template database Template\ISDP_Full\ISDP_Full.mdf (+ ISDP_Full_log.LDF) in the
//    install folder from ISDP_Full.sql, run batch by batch through the stand-in and written out
//    with BACKUP DATABASE (a file the stand-in can attach);
//  - gives the server a working database <database> restored from that template, unless it has it;
//  - writes the settings utilDB reads under HKCU\Software\GarneTo\ISDP\Optiuni de configurare
//    (Mono keeps them under ~/.mono/registry/CurrentUser/software/garneto/isdp/optiuni de configurare/).
// Build and run (Mono): mcs -r:System.Data.dll PregatireStandIn.cs
//                      mono PregatireStandIn.exe <port> <install folder> [<database>]
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using System.Text;
using Microsoft.Win32;

public static class PregatireStandIn
{
    public const string CaleRegistru = @"Software\GarneTo\ISDP\Optiuni de configurare";

    public static int Main(string[] args)
    {
        if (args.Length < 2)
        {
            Console.Error.WriteLine("usage: mono PregatireStandIn.exe <port> <install folder> [<database>]");
            return 2;
        }
        string server = "127.0.0.1," + args[0];
        string instalare = Path.GetFullPath(args[1]);
        string bazaDate = args.Length > 2 ? args[2] : "ISDP";
        string script = Path.Combine(instalare, "Template", "ISDP_Full.sql");
        if (!File.Exists(script))
            script = Path.Combine(Path.GetDirectoryName(typeof(PregatireStandIn).Assembly.Location), "ISDP_Full.sql");
        string sablon = CreareSablon(server, script, Path.Combine(instalare, "Template", "ISDP_Full"));
        AtasareBazaDate(server, bazaDate, sablon);
        ScriereSetari(server, bazaDate);
        Console.WriteLine("Template " + sablon + ", database " + bazaDate + " on " + server);
        return 0;
    }

    public static string ConnectionString(string server, string bazaDate)
    {
        return "Data Source=" + server + ";Initial Catalog=" + bazaDate + ";User ID=sa;Password=sa;Connection TimeOut=30;Pooling=false";
    }

    /// <summary>The batches of a script: the text between lines that hold only GO.</summary>
    public static List<string> Loturi(string text)
    {
        var loturi = new List<string>();
        var lot = new StringBuilder();
        foreach (string linie in text.Replace("\r\n", "\n").Split('\n'))
        {
            if (linie.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase))
            {
                if (lot.ToString().Trim().Length > 0) loturi.Add(lot.ToString());
                lot.Length = 0;
            }
            else lot.Append(linie).Append("\r\n");
        }
        if (lot.ToString().Trim().Length > 0) loturi.Add(lot.ToString());
        return loturi;
    }

    /// <summary>Runs the schema script on a new database and writes it out as the template file.</summary>
    public static string CreareSablon(string server, string script, string folder)
    {
        string nume = "ISDP_Full_" + Guid.NewGuid().ToString("N").Substring(0, 8);
        string mdf = Path.Combine(folder, "ISDP_Full.mdf");
        Directory.CreateDirectory(folder);
        using (var cnn = new SqlConnection(ConnectionString(server, "master")))
        {
            cnn.Open();
            Executa(cnn, "CREATE DATABASE [" + nume + "]");
        }
        using (var cnn = new SqlConnection(ConnectionString(server, nume)))
        {
            cnn.Open();
            foreach (string lot in Loturi(File.ReadAllText(script)))
                Executa(cnn, lot);
        }
        if (File.Exists(mdf)) File.Delete(mdf);
        using (var cnn = new SqlConnection(ConnectionString(server, "master")))
        {
            cnn.Open();
            Executa(cnn, "BACKUP DATABASE [" + nume + "] TO DISK = '" + mdf.Replace("'", "''") + "'");
            Executa(cnn, "DROP DATABASE [" + nume + "]");
        }
        // The program copies the log file with the data file; the stand-in keeps no log.
        File.WriteAllBytes(Path.Combine(folder, "ISDP_Full_log.LDF"), new byte[0]);
        return mdf;
    }

    /// <summary>Restores the template as database <paramref name="bazaDate"/> when the server lacks it.</summary>
    public static void AtasareBazaDate(string server, string bazaDate, string sablon)
    {
        using (var cnn = new SqlConnection(ConnectionString(server, "master")))
        {
            cnn.Open();
            var cmd = new SqlCommand("SELECT COUNT(*) FROM sys.databases WHERE name = @nume", cnn);
            cmd.Parameters.AddWithValue("@nume", bazaDate);
            if (Convert.ToInt32(cmd.ExecuteScalar()) > 0) return;
            Executa(cnn, "RESTORE DATABASE [" + bazaDate + "] FROM DISK = '" + sablon.Replace("'", "''") + "'");
        }
    }

    /// <summary>The values utilDB reads to build its connection string (SQL login).</summary>
    public static void ScriereSetari(string server, string bazaDate)
    {
        using (RegistryKey cheie = Registry.CurrentUser.CreateSubKey(CaleRegistru))
        {
            cheie.SetValue("NumeServer", server);
            cheie.SetValue("NumeBazaDate", bazaDate);
            cheie.SetValue("ServerAuthenticationMode", 1);
            cheie.SetValue("ServerUserName", "sa");
            cheie.SetValue("ServerPassword", "sa");
            cheie.SetValue("ServerLocal", "False");
        }
    }

    static void Executa(SqlConnection cnn, string sql)
    {
        using (var cmd = new SqlCommand(sql, cnn) { CommandTimeout = 600 })
            cmd.ExecuteNonQuery();
    }
}
