// Stand-in for Windows' regedt32.exe: "regedt32 /s file.reg" imports a registry file (REGEDIT4 or
// "Windows Registry Editor Version 5.00") into the registry of the user running it - under Mono,
// Mono's own registry, the one the program reads. Keys [HKEY_...\...] are created, [-HKEY_...] removed;
// values "name"="text", "name"=dword:hex, @=... (the default value) are written, "name"=- removed.
// The start script (DevizD/src/Template/pornire.sh) builds it with mcs and puts it where the
// program starts it (upgrade step 169.0027: <System folder>\regedt32.exe).
using System;
using System.IO;
using System.Linq;
using System.Text;
using Microsoft.Win32;

static class Regedt32
{
    static int Main(string[] args)
    {
        // Switches (/s: silent, the only way it runs here) are skipped; stray quotes around the path dropped.
        string fisier = string.Join(" ", args.Where(a => !(a.Length == 2 && a[0] == '/'))).Replace("\"", "").Trim();
        if (fisier.Length == 0) return 1;
        string[] linii = File.ReadAllText(fisier.Replace('\\', Path.DirectorySeparatorChar)).Replace("\\\r\n", "").Replace("\\\n", "").Split('\n');
        RegistryKey cheie = null;
        foreach (string l in linii.Select(x => x.Trim()))
        {
            if (l.Length == 0 || l.StartsWith(";") || l.StartsWith("REGEDIT") || l.StartsWith("Windows Registry Editor")) continue;
            if (l.StartsWith("["))
            {
                if (cheie != null) cheie.Close();
                cheie = null;
                string cale = l.Trim('[', ']');
                bool sterge = cale.StartsWith("-");
                RegistryKey radacina = Radacina(sterge ? cale.Substring(1) : cale, out string sub);
                if (radacina == null) continue;
                if (sterge) radacina.DeleteSubKeyTree(sub, false);
                else cheie = radacina.CreateSubKey(sub);
                continue;
            }
            if (cheie == null) continue;
            int egal = IndexEgal(l);
            if (egal < 0) continue;
            string nume = l.Substring(0, egal).Trim();
            nume = nume == "@" ? "" : Text(nume);
            string valoare = l.Substring(egal + 1).Trim();
            if (valoare == "-") cheie.DeleteValue(nume, false);
            else if (valoare.StartsWith("dword:", StringComparison.OrdinalIgnoreCase))
                cheie.SetValue(nume, unchecked((int)Convert.ToUInt32(valoare.Substring(6), 16)), RegistryValueKind.DWord);
            else if (valoare.StartsWith("\""))
                cheie.SetValue(nume, Text(valoare));
        }
        if (cheie != null) cheie.Close();
        return 0;
    }

    static RegistryKey Radacina(string cale, out string sub)
    {
        int i = cale.IndexOf('\\');
        string nume = i < 0 ? cale : cale.Substring(0, i);
        sub = i < 0 ? "" : cale.Substring(i + 1);
        switch (nume.ToUpperInvariant())
        {
            case "HKEY_CURRENT_USER": return Registry.CurrentUser;
            case "HKEY_LOCAL_MACHINE": return Registry.LocalMachine;
            case "HKEY_CLASSES_ROOT": return Registry.ClassesRoot;
            case "HKEY_USERS": return Registry.Users;
            default: return null;
        }
    }

    // The "=" after the name: a quoted name may hold "=" itself.
    static int IndexEgal(string l)
    {
        if (!l.StartsWith("\"")) return l.IndexOf('=');
        for (int i = 1; i < l.Length; i++)
        {
            if (l[i] == '\\') { i++; continue; }
            if (l[i] == '"') return l.IndexOf('=', i);
        }
        return -1;
    }

    // A quoted .reg string: \\ and \" stand for \ and ".
    static string Text(string s)
    {
        s = s.Trim();
        if (s.StartsWith("\"")) s = s.Substring(1);
        if (s.EndsWith("\"")) s = s.Substring(0, s.Length - 1);
        var sb = new StringBuilder();
        for (int i = 0; i < s.Length; i++)
        {
            if (s[i] == '\\' && i + 1 < s.Length) i++;
            sb.Append(s[i]);
        }
        return sb.ToString();
    }
}
