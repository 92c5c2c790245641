// Start helper for the SQL Server stand-in (stubs/SqlServer); not part of the program.
// It does what an installation does on Windows, here and through the stand-in:
//  - builds the template databases Template\ISDP_Full\ISDP_Full.mdf and Template\ISDP_Gratuit\
//    ISDP_Gratuit.mdf (+ <name>_log.ldf) in the install folder from ISDP_Full.sql, run batch by
//    batch through the stand-in and written out with BACKUP DATABASE (a file the stand-in can attach);
//  - gives the server a working database <database> as FrmSelectDB adds one: the template's files
//    copied to <drive>:\GarneTo-Date\SQLServer\<database>\ and attached, unless the server has it;
//  - writes the settings utilDB reads under HKCU\Software\GarneTo\ISDP\Optiuni de configurare
//    (Mono keeps them under ~/.mono/registry/CurrentUser/software/garneto/isdp/optiuni de configurare/):
//    the server is this machine by its name (My.Computer.Name), as FrmSelectDB expects of a local
//    server, with the port after a comma unless it is SQL Server's 1433; and the data-files folder
//    "Locatie Folder Baze Date" under HKCU\Software\GarneTo as the program's partition dialog writes
//    it, "<drive>:\". A drive here is a folder: <data-files folder> "/tmp/x/C" is the drive "/tmp/x/C:\",
//    the folder /tmp/x/C: (Mono reads the backslashes of such a path as slashes, so does the stand-in).
// Build and run (Mono): mcs -r:System.Data.dll PregatireStandIn.cs
//                      mono PregatireStandIn.exe <port> <install folder> [<database> [<data-files folder>]]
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
            Console.Error.WriteLine("usage: mono PregatireStandIn.exe <port> <install folder> [<database> [<data-files folder>]]");
            return 2;
        }
        string server = args[0] == "1433" ? Environment.MachineName : Environment.MachineName + "," + args[0];
        string instalare = Path.GetFullPath(args[1]);
        string bazaDate = args.Length > 2 ? args[2] : "ISDP";
        string unitate = Path.GetFullPath(args.Length > 3 ? args[3] : Path.Combine(instalare, "C")) + ":";
        string script = Path.Combine(instalare, "Template", "ISDP_Full.sql");
        if (!File.Exists(script))
            script = Path.Combine(Path.GetDirectoryName(typeof(PregatireStandIn).Assembly.Location), "ISDP_Full.sql");
        string sablon = CreareSablon(server, script, Path.Combine(instalare, "Template"), "ISDP_Full");
        CreareSablon(server, script, Path.Combine(instalare, "Template"), "ISDP_Gratuit");
        Directory.CreateDirectory(unitate);
        AtasareBazaDate(server, bazaDate, sablon, unitate);
        ScriereSetari(server, bazaDate, unitate + "\\");
        Console.WriteLine("Templates in " + Path.GetDirectoryName(sablon) + ", database " + bazaDate + " on " + server + ", data files under " + unitate + "\\");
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

    /// <summary>Runs the schema script on a new database and writes it out as the template
    /// <paramref name="sablon"/> (Template\<sablon>\<sablon>.mdf).</summary>
    public static string CreareSablon(string server, string script, string template, string sablon)
    {
        string nume = sablon + "_" + Guid.NewGuid().ToString("N").Substring(0, 8);
        string folder = Path.Combine(template, sablon);
        string mdf = Path.Combine(folder, sablon + ".mdf");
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
        File.WriteAllBytes(Path.Combine(folder, sablon + "_log.ldf"), new byte[0]);
        return mdf;
    }

    /// <summary>When the server lacks database <paramref name="bazaDate"/>, copies the template's files to
    /// <unitate>\GarneTo-Date\SQLServer\<bazaDate>\ and attaches them, as FrmSelectDB.AdaugareBaza does.</summary>
    public static void AtasareBazaDate(string server, string bazaDate, string sablon, string unitate)
    {
        using (var cnn = new SqlConnection(ConnectionString(server, "master")))
        {
            cnn.Open();
            var cmd = new SqlCommand("SELECT COUNT(*) FROM sys.databases WHERE name = @nume", cnn);
            cmd.Parameters.AddWithValue("@nume", bazaDate);
            if (Convert.ToInt32(cmd.ExecuteScalar()) > 0) return;
            string folder = Path.Combine(unitate, "GarneTo-Date", "SQLServer", bazaDate);
            Directory.CreateDirectory(folder);
            File.Copy(sablon, Path.Combine(folder, bazaDate + ".mdf"), true);
            File.Copy(sablon.Substring(0, sablon.Length - 4) + "_log.ldf", Path.Combine(folder, bazaDate + "_log.ldf"), true);
            string cale = unitate + "\\GarneTo-Date\\SQLServer\\" + bazaDate + "\\" + bazaDate;
            Executa(cnn, "CREATE DATABASE [" + bazaDate + "] ON (FILENAME = N'" + cale.Replace("'", "''") + ".mdf'), (FILENAME = N'" +
                         cale.Replace("'", "''") + "_log.ldf') FOR ATTACH");
        }
    }

    /// <summary>The values utilDB reads to build its connection string (SQL login), and the data-files folder.</summary>
    public static void ScriereSetari(string server, string bazaDate, string folderBazeDate = null)
    {
        if (folderBazeDate != null)
            using (RegistryKey cheie = Registry.CurrentUser.CreateSubKey(@"Software\GarneTo"))
                cheie.SetValue("Locatie Folder Baze Date", folderBazeDate);
        using (RegistryKey cheie = Registry.CurrentUser.CreateSubKey(CaleRegistru))
        {
            cheie.SetValue("NumeServer", server);
            cheie.SetValue("NumeBazaDate", bazaDate);
            cheie.SetValue("ServerAuthenticationMode", 1);
            cheie.SetValue("ServerUserName", "sa");
            cheie.SetValue("ServerPassword", "sa");
            cheie.SetValue("ServerLocal", "True");
        }
    }

    static void Executa(SqlConnection cnn, string sql)
    {
        using (var cmd = new SqlCommand(sql, cnn) { CommandTimeout = 600 })
            cmd.ExecuteNonQuery();
    }
}
