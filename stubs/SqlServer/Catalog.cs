// Stand-in for SQL Server: the databases and their objects. Each database is one SQLite file
// (data folder/<name>.sqlite, or the .mdf path it was attached from; the list is in
// data folder/databases.txt). Procedures, functions, triggers and views keep their T-SQL text in
// the table __modules of their database; sysobjects, syscolumns, sys.* and INFORMATION_SCHEMA.*
// are temp views over sqlite_master and __modules.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
    public class Catalog
    {
        readonly Session _s;
        public Catalog(Session s) { _s = s; }

        // ------------------------------------------------------------------ database registry

        static string RegistryFile(Server sv) => Path.Combine(sv.DataFolder, "databases.txt");

        public static Dictionary<string, string> Databases(Server sv)
        {
            var d = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            lock (sv.CatalogLock)
            {
                if (File.Exists(RegistryFile(sv)))
                    foreach (var line in File.ReadAllLines(RegistryFile(sv)))
                    {
                        var p = line.Split('\t');
                        if (p.Length == 2) d[p[0]] = p[1];
                    }
                // The registry always yields master and tempdb but never model or msdb, which SQL
                // Server always has. Prepare still numbers the other databases from 5, so ids 3
                // and 4 stay unused in this stub.
                if (!d.ContainsKey("master")) d["master"] = sv.DatabaseFile("master");
                if (!d.ContainsKey("tempdb")) d["tempdb"] = sv.DatabaseFile("tempdb");
            }
            return d;
        }

        /// <summary>Counts the changes of the database registry (a database made, restored, attached, dropped ...).</summary>
        public static long Generation;

        public static void SaveDatabases(Server sv, Dictionary<string, string> d)
        {
            lock (sv.CatalogLock)
            {
                File.WriteAllLines(RegistryFile(sv), d.Select(kv => kv.Key + "\t" + kv.Value));
                Generation++;
            }
        }

        public static string DatabaseFile(Server sv, string name)
        {
            var d = Databases(sv);
            return d.TryGetValue(name, out var f) ? f : null;
        }

        // ------------------------------------------------------------------ registry values (xp_instance_regread/regwrite)

        static string RegistryValuesFile(Server sv) => Path.Combine(sv.DataFolder, "registry.txt");

        /// <summary>A key as one name: one backslash between parts (T-SQL strings keep the doubled ones the program writes).</summary>
        static string RegistryKey(string root, string key) =>
            (root ?? "") + "\\" + string.Join("\\", (key ?? "").Split('\\').Where(p => p.Length > 0));

        static List<string[]> RegistryLines(Server sv) =>
            File.Exists(RegistryValuesFile(sv)) ? File.ReadAllLines(RegistryValuesFile(sv)).Select(l => l.Split('\t')).Where(p => p.Length == 3).ToList() : new List<string[]>();

        /// <summary>A value kept by SetRegistryValue: its type (REG_DWORD, REG_SZ ...) and data; null when none is kept.</summary>
        public static (string type, string data)? RegistryValue(Server sv, string root, string key, string name)
        {
            lock (sv.CatalogLock)
            {
                var p = RegistryLines(sv).FirstOrDefault(x => x[0].Equals(RegistryKey(root, key) + "\\" + name, StringComparison.OrdinalIgnoreCase));
                return p == null ? null : (p[1], p[2]);
            }
        }

        public static void SetRegistryValue(Server sv, string root, string key, string name, string type, string data)
        {
            lock (sv.CatalogLock)
            {
                string id = RegistryKey(root, key) + "\\" + name;
                var l = RegistryLines(sv).Where(x => !x[0].Equals(id, StringComparison.OrdinalIgnoreCase)).ToList();
                l.Add(new[] { id, type, (data ?? "").Replace('\t', ' ').Replace('\n', ' ') });
                File.WriteAllLines(RegistryValuesFile(sv), l.Select(x => string.Join("\t", x)));
            }
        }

        // ------------------------------------------------------------------ logins

        static string LoginsFile(Server sv) => Path.Combine(sv.DataFolder, "logins.txt");

        /// <summary>The SQL logins made with CREATE LOGIN / sp_addlogin (sa always stands first).</summary>
        public static List<string> Logins(Server sv)
        {
            lock (sv.CatalogLock)
            {
                var l = new List<string> { "sa" };
                if (File.Exists(LoginsFile(sv))) l.AddRange(File.ReadAllLines(LoginsFile(sv)).Where(x => x.Length > 0));
                return l;
            }
        }

        /// <summary>Adds (or with <paramref name="add"/> false drops) a login; false when it is there (or not there) already.</summary>
        public static bool ChangeLogin(Server sv, string name, bool add)
        {
            lock (sv.CatalogLock)
            {
                var l = Logins(sv);
                bool has = l.Any(x => x.Equals(name, StringComparison.OrdinalIgnoreCase));
                if (has == add || name.Equals("sa", StringComparison.OrdinalIgnoreCase)) return false;
                if (add) l.Add(name); else l.RemoveAll(x => x.Equals(name, StringComparison.OrdinalIgnoreCase));
                File.WriteAllLines(LoginsFile(sv), l.Skip(1));
                return true;
            }
        }

        public static bool HasLogin(Server sv, string name) => Logins(sv).Any(x => x.Equals(name, StringComparison.OrdinalIgnoreCase));

        public static string CanonicalName(Server sv, string name) => Databases(sv).Keys.FirstOrDefault(k => k.Equals(name, StringComparison.OrdinalIgnoreCase)) ?? name;

        /// <summary>A Windows path the program names, as a path here.</summary>
        public static string LocalPath(string p)
        {
            if (p == null) return null;
            p = p.Replace('\\', '/');
            // The drive letter is dropped and backslashes become slashes, so C:\Data\x.mdf is read
            // as /Data/x.mdf here, whereas SQL Server uses the Windows path as given.
            if (p.Length >= 2 && p[1] == ':') p = p.Substring(2);
            return p;
        }

        // ------------------------------------------------------------------ database files

        /// <summary>A file of a database as SQL Server lists it: logical name, the name the program gave it, 0 ROWS or 1 LOG.</summary>
        public class DbFile { public string Name, Physical; public int Type; }

        /// <summary>
        /// The files of database <paramref name="db"/> kept in its SQLite file (table __files), or else its data
        /// file and a log file beside it. The data is all in the SQLite file; the log file is an empty one.
        /// </summary>
        public static List<DbFile> Files(string file, string db)
        {
            var l = new List<DbFile>();
            try
            {
                using var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, Mode = SqliteOpenMode.ReadOnly, Pooling = false }.ToString());
                c.Open();
                using var cmd = c.CreateCommand();
                cmd.CommandText = "SELECT name, physical_name, type FROM main.__files ORDER BY type";
                using var r = cmd.ExecuteReader();
                while (r.Read()) l.Add(new DbFile { Name = r.GetString(0), Physical = r.GetString(1), Type = r.GetInt32(2) });
            }
            catch (SqliteException) { }
            if (!l.Any(x => x.Type == 0)) l.Insert(0, new DbFile { Name = db, Physical = file, Type = 0 });
            if (!l.Any(x => x.Type == 1)) l.Add(new DbFile { Name = db + "_log", Physical = LogBeside(l[0].Physical, db), Type = 1 });
            return l;
        }

        public static string LogBeside(string mdf, string db) => mdf.Substring(0, Math.Max(mdf.LastIndexOf('\\'), mdf.LastIndexOf('/')) + 1) + db + "_log.ldf";

        /// <summary>Keeps the files' names in the database's SQLite file; a log file named is made empty where its folder is.</summary>
        public static void SaveFiles(Server sv, string file, List<DbFile> files)
        {
            using (var c = Open(sv, file))
                foreach (var f in files.Prepend(null))
                {
                    using var cmd = c.CreateCommand();
                    cmd.CommandText = f == null ? "DELETE FROM main.__files" : "INSERT INTO main.__files VALUES (@i, @n, @p, @t)";
                    if (f != null) { cmd.Parameters.AddWithValue("@i", f.Type + 1); cmd.Parameters.AddWithValue("@n", f.Name); cmd.Parameters.AddWithValue("@p", f.Physical); cmd.Parameters.AddWithValue("@t", f.Type); }
                    cmd.ExecuteNonQuery();
                }
            foreach (var f in files.Where(x => x.Type == 1))
            {
                string log = LocalPath(f.Physical);
                if (!File.Exists(log) && Directory.Exists(Path.GetDirectoryName(Path.GetFullPath(log)))) File.WriteAllBytes(log, new byte[0]);
            }
        }

        public static SqliteConnection Open(Server sv, string file)
        {
            var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, Mode = SqliteOpenMode.ReadWriteCreate, Pooling = false }.ToString());
            c.Open();
            Values.Register(c);
            using (var cmd = c.CreateCommand())
            {
                cmd.CommandText = "PRAGMA busy_timeout = 30000; PRAGMA journal_mode = WAL; PRAGMA foreign_keys = OFF; PRAGMA recursive_triggers = OFF; " +
                                  "CREATE TABLE IF NOT EXISTS main.__modules (name TEXT PRIMARY KEY COLLATE NOCASE, type TEXT, parent TEXT COLLATE NOCASE, definition TEXT, disabled INTEGER DEFAULT 0, created TEXT); " +
                                  "CREATE TABLE IF NOT EXISTS main.__files (file_id INTEGER, name TEXT, physical_name TEXT, type INTEGER); " +
                                  "CREATE TABLE IF NOT EXISTS main.__pknames (tbl TEXT PRIMARY KEY COLLATE NOCASE, name TEXT); " +
                                  "CREATE TABLE IF NOT EXISTS main.__constraints (tbl TEXT COLLATE NOCASE, name TEXT COLLATE NOCASE, type TEXT, col TEXT COLLATE NOCASE, PRIMARY KEY (tbl, name)); " +
                                  "CREATE TABLE IF NOT EXISTS main.__foreignkeys (tbl TEXT COLLATE NOCASE, name TEXT COLLATE NOCASE, ord INTEGER, col TEXT COLLATE NOCASE, reftbl TEXT COLLATE NOCASE, refcol TEXT COLLATE NOCASE, upd INTEGER, del INTEGER);";
                cmd.ExecuteNonQuery();
            }
            return c;
        }

        // ------------------------------------------------------------------ catalog views

        public void Init()
        {
            const string userTables = "SELECT name FROM main.sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%' AND name NOT LIKE '\\_\\_%' ESCAPE '\\'";
            string columns =
                "SELECT tsql_objid(m.name) AS object_id, m.name AS table_name, c.name AS name, c.cid + 1 AS column_id, c.type AS decl, CASE WHEN c.\"notnull\" = 1 OR c.pk > 0 THEN 0 ELSE 1 END AS is_nullable, " +
                " c.dflt_value AS dflt, c.pk AS pk, CASE WHEN c.pk = 1 AND upper(c.type) = 'INTEGER' AND m.sql LIKE '%AUTOINCREMENT%' THEN 1 ELSE 0 END AS is_identity, m.type AS ttype " +
                " FROM main.sqlite_master m JOIN pragma_table_info(m.name) c WHERE m.type IN ('table','view') AND m.name NOT LIKE 'sqlite%' AND m.name NOT LIKE '\\_\\_%' ESCAPE '\\'";
            // A primary key without a kept name is listed as PK_<table>, and every column default
            // as DF_<table>_<column>, whatever name it was given. SQL Server lists a constraint
            // under the name it was given, or else under a generated name with a hexadecimal
            // suffix.
            string objects =
                "SELECT name, tsql_objid(name) AS object_id, 'U' AS type, 'USER_TABLE' AS type_desc, 0 AS parent_object_id, NULL AS definition FROM (" + userTables + ") " +
                "UNION ALL SELECT name, tsql_objid(name), 'V', 'VIEW', 0, NULL FROM main.sqlite_master WHERE type = 'view' " +
                "UNION ALL SELECT name, tsql_objid(name), type, CASE type WHEN 'P' THEN 'SQL_STORED_PROCEDURE' WHEN 'FN' THEN 'SQL_SCALAR_FUNCTION' WHEN 'IF' THEN 'SQL_INLINE_TABLE_VALUED_FUNCTION' WHEN 'TF' THEN 'SQL_TABLE_VALUED_FUNCTION' WHEN 'TR' THEN 'SQL_TRIGGER' ELSE type END, " +
                "   CASE WHEN parent IS NULL THEN 0 ELSE tsql_objid(parent) END, definition FROM main.__modules WHERE type NOT IN ('V', 'BC', 'BS') " +
                "UNION ALL SELECT ifnull(p.name, 'PK_' || t.name), tsql_objid(ifnull(p.name, 'PK_' || t.name)), 'PK', 'PRIMARY_KEY_CONSTRAINT', tsql_objid(t.name), NULL " +
                "   FROM (" + userTables + ") t LEFT JOIN main.__pknames p ON p.tbl = t.name WHERE EXISTS (SELECT 1 FROM pragma_table_info(t.name) WHERE pk > 0) " +
                "UNION ALL SELECT 'DF_' || table_name || '_' || name, tsql_objid('DF_' || table_name || '_' || name), 'D', 'DEFAULT_CONSTRAINT', object_id, NULL FROM (" + columns + ") WHERE dflt IS NOT NULL";
            // These views differ from SQL Server's in several ways. Every object has the fixed
            // create and modify date 2000-01-01, and sys.schemas holds dbo alone.
            // sys.check_constraints and INFORMATION_SCHEMA.PARAMETERS are always empty, and
            // sys.sysprocesses is one fixed row. sys.columns gives is_computed and
            // default_object_id as 0, and every non-primary index has index_id 2. SQL Server fills
            // all of these from the actual objects, sessions and indexes.
            var views = new Dictionary<string, string>
            {
                ["sys.objects"] = "SELECT name, object_id, 1 AS schema_id, parent_object_id, type, type_desc, '2000-01-01 00:00:00.000' AS create_date, '2000-01-01 00:00:00.000' AS modify_date, 0 AS is_ms_shipped FROM (" + objects + ")",
                ["sys.all_objects"] = "SELECT * FROM \"sys.objects\"",
                ["sysobjects"] = "SELECT name, object_id AS id, type AS xtype, type, 1 AS uid, parent_object_id AS parent_obj, '2000-01-01 00:00:00.000' AS crdate, 0 AS status, 0 AS category FROM (" + objects + ")",
                ["sys.tables"] = "SELECT name, object_id, 1 AS schema_id, 'U' AS type, 'USER_TABLE' AS type_desc, 0 AS is_ms_shipped FROM (" + objects + ") WHERE type = 'U'",
                ["sys.views"] = "SELECT name, object_id, 1 AS schema_id, 'V' AS type FROM (" + objects + ") WHERE type = 'V'",
                ["sys.procedures"] = "SELECT name, object_id, 1 AS schema_id, 'P' AS type FROM (" + objects + ") WHERE type = 'P'",
                ["sys.triggers"] = "SELECT m.name, tsql_objid(m.name) AS object_id, tsql_objid(m.parent) AS parent_id, m.disabled AS is_disabled, 0 AS is_instead_of_trigger, 'TR' AS type FROM main.__modules m WHERE m.type = 'TR'",
                ["sys.sql_modules"] = "SELECT tsql_objid(name) AS object_id, definition FROM main.__modules",
                ["sys.schemas"] = "SELECT 'dbo' AS name, 1 AS schema_id",
                ["sys.columns"] = "SELECT object_id, name, column_id, tsql_typeid(decl) AS system_type_id, tsql_typeid(decl) AS user_type_id, ifnull(tsql_typebytes(decl), 0) AS max_length, ifnull(tsql_typeprec(decl), 0) AS precision, ifnull(tsql_typescale(decl), 0) AS scale, is_nullable, is_identity, 0 AS is_computed, 0 AS default_object_id FROM (" + columns + ")",
                ["sys.all_columns"] = "SELECT * FROM \"sys.columns\"",
                ["syscolumns"] = "SELECT object_id AS id, name, column_id AS colid, tsql_typeid(decl) AS xtype, tsql_typeid(decl) AS type, ifnull(tsql_typebytes(decl), 0) AS length, ifnull(tsql_typeprec(decl), 0) AS prec, ifnull(tsql_typescale(decl), 0) AS scale, is_nullable AS isnullable FROM (" + columns + ")",
                ["sys.types"] = "SELECT column1 AS name, column2 AS system_type_id, column2 AS user_type_id FROM (VALUES ('int',56),('bigint',127),('smallint',52),('tinyint',48),('bit',104),('decimal',106),('numeric',108),('money',60),('float',62),('real',59),('datetime',61),('smalldatetime',58),('date',40),('char',175),('varchar',167),('nchar',239),('nvarchar',231),('text',35),('ntext',99),('binary',173),('varbinary',165),('image',34),('uniqueidentifier',36))",
                ["systypes"] = "SELECT name, system_type_id AS xtype, system_type_id AS xusertype FROM \"sys.types\"",
                ["sys.indexes"] = "SELECT o.parent_object_id AS object_id, o.name, 1 AS index_id, 1 AS is_primary_key, 1 AS is_unique, 'CLUSTERED' AS type_desc FROM (" + objects + ") o WHERE o.type = 'PK' " +
                                  "UNION ALL SELECT tsql_objid(i.tbl_name), i.name, 2, 0, CASE WHEN i.sql LIKE 'CREATE UNIQUE%' THEN 1 ELSE 0 END, 'NONCLUSTERED' FROM main.sqlite_master i WHERE i.type = 'index' AND i.sql IS NOT NULL",
                ["sysindexes"] = "SELECT object_id AS id, name, index_id AS indid FROM \"sys.indexes\"",
                ["sys.key_constraints"] = "SELECT name, object_id, parent_object_id, 'PK' AS type FROM (" + objects + ") WHERE type = 'PK'",
                ["sys.foreign_keys"] = "SELECT name, tsql_objid(name) AS object_id, 1 AS schema_id, tsql_objid(tbl) AS parent_object_id, tsql_objid(reftbl) AS referenced_object_id, 'F' AS type, 'FOREIGN_KEY_CONSTRAINT' AS type_desc, 0 AS is_disabled, 0 AS is_not_trusted, " +
                                       "upd AS update_referential_action, " + ActionDesc("upd") + " AS update_referential_action_desc, del AS delete_referential_action, " + ActionDesc("del") + " AS delete_referential_action_desc FROM main.__foreignkeys WHERE ord = 1",
                ["sys.foreign_key_columns"] = "SELECT tsql_objid(f.name) AS constraint_object_id, f.ord AS constraint_column_id, tsql_objid(f.tbl) AS parent_object_id, (SELECT c.cid + 1 FROM pragma_table_info(f.tbl) c WHERE c.name = f.col COLLATE NOCASE) AS parent_column_id, " +
                                              "tsql_objid(f.reftbl) AS referenced_object_id, (SELECT c.cid + 1 FROM pragma_table_info(f.reftbl) c WHERE c.name = f.refcol COLLATE NOCASE) AS referenced_column_id FROM main.__foreignkeys f",
                ["sys.sql_logins"] = "SELECT * FROM \"sys.server_principals\"",
                ["sys.default_constraints"] = "SELECT 'DF_' || table_name || '_' || name AS name, tsql_objid('DF_' || table_name || '_' || name) AS object_id, object_id AS parent_object_id, column_id AS parent_column_id, '(' || dflt || ')' AS definition FROM (" + columns + ") WHERE dflt IS NOT NULL",
                ["sysconstraints"] = "SELECT object_id AS constid, parent_object_id AS id, parent_column_id AS colid, 0 AS spare1, 0 AS status, 0 AS actions, 0 AS error FROM \"sys.default_constraints\"",
                ["sys.check_constraints"] = "SELECT NULL AS name, NULL AS object_id, NULL AS parent_object_id WHERE 0",
                ["sys.sysprocesses"] = "SELECT 51 AS spid, 'dbo' AS loginame, 5 AS dbid",
                ["INFORMATION_SCHEMA.TABLES"] = "SELECT '" + _s.Database.Replace("'", "''") + "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'U' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM (" + objects + ") WHERE type IN ('U','V')",
                ["INFORMATION_SCHEMA.VIEWS"] = "SELECT '" + _s.Database.Replace("'", "''") + "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, m.definition AS VIEW_DEFINITION FROM main.__modules m WHERE type = 'V'",
                ["INFORMATION_SCHEMA.COLUMNS"] = "SELECT '" + _s.Database.Replace("'", "''") + "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, table_name AS TABLE_NAME, name AS COLUMN_NAME, column_id AS ORDINAL_POSITION, dflt AS COLUMN_DEFAULT, CASE is_nullable WHEN 1 THEN 'YES' ELSE 'NO' END AS IS_NULLABLE, tsql_typename(decl) AS DATA_TYPE, tsql_typelen(decl) AS CHARACTER_MAXIMUM_LENGTH, tsql_typelen(decl) AS CHARACTER_OCTET_LENGTH, tsql_typeprec(decl) AS NUMERIC_PRECISION, tsql_typescale(decl) AS NUMERIC_SCALE, NULL AS COLLATION_NAME FROM (" + columns + ")",
                ["INFORMATION_SCHEMA.ROUTINES"] = "SELECT '" + _s.Database.Replace("'", "''") + "' AS ROUTINE_CATALOG, 'dbo' AS ROUTINE_SCHEMA, name AS ROUTINE_NAME, name AS SPECIFIC_NAME, CASE type WHEN 'P' THEN 'PROCEDURE' ELSE 'FUNCTION' END AS ROUTINE_TYPE, definition AS ROUTINE_DEFINITION, created AS CREATED, created AS LAST_ALTERED FROM main.__modules WHERE type IN ('P','FN','IF','TF')",
                ["INFORMATION_SCHEMA.TABLE_CONSTRAINTS"] = "SELECT '" + _s.Database.Replace("'", "''") + "' AS CONSTRAINT_CATALOG, 'dbo' AS CONSTRAINT_SCHEMA, o.name AS CONSTRAINT_NAME, 'dbo' AS TABLE_SCHEMA, t.name AS TABLE_NAME, 'PRIMARY KEY' AS CONSTRAINT_TYPE FROM (" + objects + ") o JOIN (" + objects + ") t ON t.object_id = o.parent_object_id AND t.type = 'U' WHERE o.type = 'PK'",
                ["INFORMATION_SCHEMA.KEY_COLUMN_USAGE"] = "SELECT ifnull(p.name, 'PK_' || c.table_name) AS CONSTRAINT_NAME, 'dbo' AS TABLE_SCHEMA, c.table_name AS TABLE_NAME, c.name AS COLUMN_NAME, c.pk AS ORDINAL_POSITION FROM (" + columns + ") c LEFT JOIN main.__pknames p ON p.tbl = c.table_name WHERE c.pk > 0",
                ["INFORMATION_SCHEMA.PARAMETERS"] = "SELECT NULL AS SPECIFIC_NAME, NULL AS PARAMETER_NAME WHERE 0",
                ["INFORMATION_SCHEMA.SCHEMATA"] = "SELECT '" + _s.Database.Replace("'", "''") + "' AS CATALOG_NAME, 'dbo' AS SCHEMA_NAME",
            };
            var sb = new System.Text.StringBuilder();
            foreach (var kv in views) sb.Append("CREATE TEMP VIEW IF NOT EXISTS ").Append(Translator.Quote(kv.Key)).Append(" AS ").Append(kv.Value).Append(";\n");
            sb.Append("CREATE TEMP TABLE IF NOT EXISTS \"sys.server_principals\" (name nvarchar(128) COLLATE NOCASE, principal_id int, sid varbinary(85), type char(1), type_desc nvarchar(60), is_disabled bit, default_database_name nvarchar(128));\n");
            sb.Append("CREATE TEMP TABLE IF NOT EXISTS \"sys.databases\" (name TEXT COLLATE NOCASE, database_id INTEGER, state INTEGER, state_desc TEXT, create_date TEXT, compatibility_level INTEGER, physical_name TEXT);\n");
            sb.Append("CREATE TEMP TABLE IF NOT EXISTS \"sys.master_files\" (database_id int, file_id int, name nvarchar(128), physical_name nvarchar(260), type tinyint, type_desc nvarchar(60));\n");
            sb.Append("CREATE TEMP VIEW IF NOT EXISTS \"sys.database_files\" AS SELECT file_id, name, physical_name, type, type_desc FROM \"sys.master_files\" WHERE database_id = (SELECT database_id FROM \"sys.databases\" WHERE name = '" + _s.Database.Replace("'", "''") + "');\n");
            sb.Append("CREATE TEMP VIEW IF NOT EXISTS \"sys.sysdatabases\" AS SELECT name, database_id AS dbid, physical_name AS filename FROM \"sys.databases\";\n");
            _s.Exec(sb.ToString());
            foreach (var fn in Modules("FN")) RegisterFunction(fn);
        }

        /// <summary>Refreshes what a catalog view reads that is not in the database file.</summary>
        public void Prepare(string view)
        {
            if (view.Equals("sys.server_principals", StringComparison.OrdinalIgnoreCase) || view.Equals("sys.sql_logins", StringComparison.OrdinalIgnoreCase))
            {
                _s.Exec("DELETE FROM temp.\"sys.server_principals\"");
                int pid = 1;
                foreach (var login in Logins(_s.Server))
                {
                    using var c = _s.Conn.CreateCommand();
                    c.CommandText = "INSERT INTO temp.\"sys.server_principals\" VALUES (@n, @i, NULL, 'S', 'SQL_LOGIN', 0, 'master')";
                    // sa gets principal_id 1 and the later logins get 257, 258 and so on in list
                    // order; for example, the second login is 255 + 2. Each sid stays NULL,
                    // whereas SQL Server gives every login a sid and also lists server roles and
                    // Windows logins here.
                    c.Parameters.AddWithValue("@n", login); c.Parameters.AddWithValue("@i", pid == 1 ? pid++ : 255 + pid++);
                    c.ExecuteNonQuery();
                }
                return;
            }
            if (!view.Equals("sys.databases", StringComparison.OrdinalIgnoreCase) && !view.Equals("sys.master_files", StringComparison.OrdinalIgnoreCase) &&
                !view.Equals("sys.sysdatabases", StringComparison.OrdinalIgnoreCase) && !view.Equals("sys.database_files", StringComparison.OrdinalIgnoreCase)) return;
            _s.Exec("DELETE FROM temp.\"sys.databases\"; DELETE FROM temp.\"sys.master_files\"");
            bool files = !view.Equals("sys.databases", StringComparison.OrdinalIgnoreCase) && !view.Equals("sys.sysdatabases", StringComparison.OrdinalIgnoreCase);
            int id = 5;
            foreach (var kv in Databases(_s.Server))
            {
                // master 1, tempdb 2, the others from 5 as in SQL Server
                int dbid = kv.Key.Equals("master", StringComparison.OrdinalIgnoreCase) ? 1 : kv.Key.Equals("tempdb", StringComparison.OrdinalIgnoreCase) ? 2 : id++;
                using (var c = _s.Conn.CreateCommand())
                {
                    // State ONLINE, compatibility level 150 and create date 2000-01-01 are fixed
                    // for every database, where SQL Server reports each database's own values.
                    c.CommandText = "INSERT INTO temp.\"sys.databases\" VALUES (@n, @i, 0, 'ONLINE', '2000-01-01 00:00:00.000', 150, @p)";
                    c.Parameters.AddWithValue("@n", kv.Key); c.Parameters.AddWithValue("@i", dbid); c.Parameters.AddWithValue("@p", kv.Value);
                    c.ExecuteNonQuery();
                }
                if (files)
                    foreach (var df in Files(kv.Value, kv.Key))
                    {
                        using var c = _s.Conn.CreateCommand();
                        c.CommandText = "INSERT INTO temp.\"sys.master_files\" VALUES (@d, @i, @n, @p, @t, @y)";
                        c.Parameters.AddWithValue("@d", dbid); c.Parameters.AddWithValue("@i", df.Type + 1); c.Parameters.AddWithValue("@n", df.Name);
                        c.Parameters.AddWithValue("@p", df.Physical); c.Parameters.AddWithValue("@t", df.Type); c.Parameters.AddWithValue("@y", df.Type == 0 ? "ROWS" : "LOG");
                        c.ExecuteNonQuery();
                    }
            }
        }

        // ------------------------------------------------------------------ objects

        public string Module(string name, string type)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT definition FROM main.__modules WHERE name = @n AND type = @t";
            c.Parameters.AddWithValue("@n", name); c.Parameters.AddWithValue("@t", type);
            return c.ExecuteScalar() as string;
        }

        public string ModuleType(string name)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT type FROM main.__modules WHERE name = @n";
            c.Parameters.AddWithValue("@n", name);
            return c.ExecuteScalar() as string;
        }

        public List<string> Modules(string type)
        {
            var l = new List<string>();
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT name FROM main.__modules WHERE type = @t";
            c.Parameters.AddWithValue("@t", type);
            using var r = c.ExecuteReader();
            while (r.Read()) l.Add(r.GetString(0));
            return l;
        }

        public void SaveModule(string name, string type, string parent, string text)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "INSERT OR REPLACE INTO main.__modules (name, type, parent, definition, disabled, created) VALUES (@n, @t, @p, @d, 0, @c)";
            c.Parameters.AddWithValue("@n", name); c.Parameters.AddWithValue("@t", type); c.Parameters.AddWithValue("@p", (object)parent ?? DBNull.Value);
            c.Parameters.AddWithValue("@d", text); c.Parameters.AddWithValue("@c", DateTime.Now.ToString(Values.DateFormat));
            c.ExecuteNonQuery();
            if (type == "FN") RegisterFunction(name);
        }

        public bool DropModule(string name, string type)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "DELETE FROM main.__modules WHERE name = @n" + (type != null ? " AND type = @t" : "");
            c.Parameters.AddWithValue("@n", name); if (type != null) c.Parameters.AddWithValue("@t", type);
            return c.ExecuteNonQuery() > 0;
        }

        public void SetTriggerDisabled(string table, string name, bool disabled)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "UPDATE main.__modules SET disabled = @d WHERE type = 'TR' AND " + (name != null ? "name = @n" : "parent = @p");
            c.Parameters.AddWithValue("@d", disabled ? 1 : 0);
            if (name != null) c.Parameters.AddWithValue("@n", name); else c.Parameters.AddWithValue("@p", table);
            c.ExecuteNonQuery();
        }

        /// <summary>Enabled triggers on a table: name, the actions they fire on, text.</summary>
        public List<(string, string, string)> Triggers(string table)
        {
            var l = new List<(string, string, string)>();
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT name, definition FROM main.__modules WHERE type = 'TR' AND parent = @p AND disabled = 0 ORDER BY created";
            c.Parameters.AddWithValue("@p", table);
            using var r = c.ExecuteReader();
            while (r.Read())
            {
                string text = r.GetString(1);
                var frag = _s.Parse(text);
                var ts = ((Microsoft.SqlServer.TransactSql.ScriptDom.TSqlScript)frag).Batches.SelectMany(b => b.Statements).OfType<Microsoft.SqlServer.TransactSql.ScriptDom.TriggerStatementBody>().FirstOrDefault();
                if (ts == null) continue;
                string kinds = string.Join(",", ts.TriggerActions.Select(a => a.TriggerActionType.ToString().ToUpperInvariant()));
                l.Add((r.GetString(0), kinds, text));
            }
            return l;
        }

        /// <summary>The named foreign keys that reference a table ON UPDATE CASCADE: the referencing table, its columns and the referenced ones, in order.</summary>
        public List<(string table, List<string> cols, List<string> refcols)> UpdateCascades(string table)
        {
            var l = new List<(string table, List<string> cols, List<string> refcols)>();
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT tbl, name, col, refcol FROM main.__foreignkeys WHERE reftbl = @t AND upd = 1 AND refcol IS NOT NULL ORDER BY tbl, name, ord";
            c.Parameters.AddWithValue("@t", table);
            using var r = c.ExecuteReader();
            string key = null;
            while (r.Read())
            {
                string k = r.GetString(0) + "." + r.GetString(1);
                if (k != key) { l.Add((r.GetString(0), new List<string>(), new List<string>())); key = k; }
                l[l.Count - 1].cols.Add(r.GetString(2)); l[l.Count - 1].refcols.Add(r.GetString(3));
            }
            return l;
        }

        public bool HasIdentity(string table)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT sql FROM sqlite_master WHERE type = 'table' AND name = @n UNION ALL SELECT sql FROM sqlite_temp_master WHERE type = 'table' AND name = @n";
            c.Parameters.AddWithValue("@n", table);
            return (c.ExecuteScalar() as string)?.Contains("AUTOINCREMENT") == true;
        }

        /// <summary>
        /// Each table's declared columns as read, and the full declared types of each query's sized result
        /// columns (by its text), kept while the database's schema version stays (another connection changed
        /// no table) and until this connection runs a statement that may change one.
        /// </summary>
        readonly Dictionary<string, List<(string name, string type)>> _declared = new Dictionary<string, List<(string name, string type)>>(StringComparer.OrdinalIgnoreCase);
        readonly Dictionary<string, string[]> _sized = new Dictionary<string, string[]>();
        SqliteCommand _schemaVersion;
        long _declaredAt = -1;

        public void ForgetColumnTypes() { _declared.Clear(); _sized.Clear(); }

        void CheckSchemaVersion()
        {
            if (_schemaVersion == null) { _schemaVersion = _s.Conn.CreateCommand(); _schemaVersion.CommandText = "PRAGMA main.schema_version"; }
            long v = Convert.ToInt64(_schemaVersion.ExecuteScalar());
            if (v != _declaredAt) { ForgetColumnTypes(); _declaredAt = v; }
        }

        List<(string name, string type)> Declared(string table)
        {
            CheckSchemaVersion();
            if (!_declared.TryGetValue(table, out var cols))
            {
                cols = new List<(string name, string type)>();
                using var c = _s.Conn.CreateCommand();
                c.CommandText = "SELECT name, type FROM pragma_table_info(@t)";
                c.Parameters.AddWithValue("@t", table);
                using var r = c.ExecuteReader();
                while (r.Read()) cols.Add((r.GetString(0), r.GetString(1)));
                if (cols.Count > 0) _declared[table] = cols;   // a table not found yet may be attached later
            }
            return cols;
        }

        /// <summary>Declared column types of a table (temp tables too).</summary>
        public Dictionary<string, SqlType> ColumnTypes(string table)
        {
            var d = new Dictionary<string, SqlType>(StringComparer.OrdinalIgnoreCase);
            foreach (var (name, type) in Declared(table)) { var t = SqlType.FromName(type); if (t != null) d[name] = t; }
            return d;
        }

        /// <summary>A table column's declared type as written; null when there is no such column.</summary>
        public string DeclaredType(string table, string column) => Declared(table).FirstOrDefault(c => c.name == column).type;

        /// <summary>The full declared types of a query's sized result columns as Read worked them out before; null when not kept.</summary>
        public string[] SizedColumns(string sql) { CheckSchemaVersion(); return _sized.TryGetValue(sql, out var a) ? a : null; }

        public void KeepSizedColumns(string sql, string[] types) => _sized[sql] = types;

        public List<string> ColumnNames(string table)
        {
            var l = new List<string>();
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT name FROM pragma_table_info(@t)";
            c.Parameters.AddWithValue("@t", table);
            using var r = c.ExecuteReader();
            while (r.Read()) l.Add(r.GetString(0));
            return l;
        }

        public class ColInfo { public string Name, Type, Default; public bool NotNull; public int Pk; public bool Identity; }

        public List<ColInfo> Columns(string table)
        {
            var l = new List<ColInfo>();
            string sql;
            using (var c0 = _s.Conn.CreateCommand())
            {
                c0.CommandText = "SELECT sql FROM main.sqlite_master WHERE type = 'table' AND name = @n";
                c0.Parameters.AddWithValue("@n", table);
                sql = c0.ExecuteScalar() as string;
            }
            if (sql == null) throw new SqlError(4902, "Cannot find the object \"" + table + "\" because it does not exist or you do not have permissions.");
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT name, type, \"notnull\", dflt_value, pk FROM pragma_table_info(@t)";
            c.Parameters.AddWithValue("@t", table);
            using var r = c.ExecuteReader();
            while (r.Read())
            {
                var ci = new ColInfo { Name = r.GetString(0), Type = r.GetString(1), NotNull = r.GetInt64(2) == 1, Default = r.IsDBNull(3) ? null : r.GetString(3), Pk = (int)r.GetInt64(4) };
                ci.Identity = ci.Pk == 1 && ci.Type.Equals("INTEGER", StringComparison.OrdinalIgnoreCase) && sql.Contains("AUTOINCREMENT");
                l.Add(ci);
            }
            return l;
        }

        /// <summary>Builds the table anew with changed columns (SQLite's way to ALTER a column or key).</summary>
        public void Rebuild(string table, List<ColInfo> cols, Dictionary<string, string> copyFrom)
        {
            var indexes = new List<string>();
            using (var c = _s.Conn.CreateCommand())
            {
                c.CommandText = "SELECT sql FROM main.sqlite_master WHERE type IN ('index', 'trigger') AND tbl_name = @t AND sql IS NOT NULL";
                c.Parameters.AddWithValue("@t", table);
                using var r = c.ExecuteReader();
                while (r.Read()) indexes.Add(r.GetString(0));
            }
            var pk = cols.Where(c => c.Pk > 0 && !c.Identity).OrderBy(c => c.Pk).Select(c => Translator.Quote(c.Name)).ToList();
            var defs = cols.Select(c =>
            {
                if (c.Identity) return Translator.Quote(c.Name) + " INTEGER PRIMARY KEY AUTOINCREMENT";
                var st = SqlType.FromName(c.Type);
                return Translator.Quote(c.Name) + " " + c.Type + (st?.Kind == SqlKind.NVarChar ? " COLLATE NOCASE" : "") + (c.NotNull ? " NOT NULL" : "") + (c.Default != null ? " DEFAULT (" + c.Default + ")" : "");
            }).ToList();
            if (pk.Count > 0 && !cols.Any(c => c.Identity)) defs.Add("PRIMARY KEY (" + string.Join(", ", pk) + ")");
            else if (pk.Count > 0) defs.Add("UNIQUE (" + string.Join(", ", pk) + ")");
            string tmp = "__rebuild_" + table;
            var target = string.Join(", ", cols.Where(c => copyFrom.ContainsKey(c.Name)).Select(c => Translator.Quote(c.Name)));
            var source = string.Join(", ", cols.Where(c => copyFrom.ContainsKey(c.Name)).Select(c => copyFrom[c.Name]));
            _s.Exec("PRAGMA legacy_alter_table = ON");
            try
            {
                _s.Exec("CREATE TABLE main." + Translator.Quote(tmp) + " (" + string.Join(", ", defs) + ")");
                if (target.Length > 0) _s.Exec("INSERT INTO main." + Translator.Quote(tmp) + " (" + target + ") SELECT " + source + " FROM main." + Translator.Quote(table));
                _s.Exec("DROP TABLE main." + Translator.Quote(table));
                _s.Exec("ALTER TABLE main." + Translator.Quote(tmp) + " RENAME TO " + Translator.Quote(table));
                foreach (var ix in indexes) try { _s.Exec(ix); } catch (SqlError) { }
            }
            finally { _s.Exec("PRAGMA legacy_alter_table = OFF"); }
        }

        public void SetPkName(string table, string name)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = name == null ? "DELETE FROM main.__pknames WHERE tbl = @t" : "INSERT OR REPLACE INTO main.__pknames VALUES (@t, @n)";
            c.Parameters.AddWithValue("@t", table); if (name != null) c.Parameters.AddWithValue("@n", name);
            c.ExecuteNonQuery();
        }

        public string PkName(string table)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT name FROM main.__pknames WHERE tbl = @t";
            c.Parameters.AddWithValue("@t", table);
            return (c.ExecuteScalar() as string) ?? "PK_" + table;
        }

        /// <summary>Names of a table's constraints other than its primary key (F, C, UQ, D with its column), for DROP CONSTRAINT.</summary>
        public void SetConstraint(string table, string name, string type, string col)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "INSERT OR REPLACE INTO main.__constraints VALUES (@t, @n, @y, @c)";
            c.Parameters.AddWithValue("@t", table); c.Parameters.AddWithValue("@n", name); c.Parameters.AddWithValue("@y", type); c.Parameters.AddWithValue("@c", (object)col ?? DBNull.Value);
            c.ExecuteNonQuery();
        }

        /// <summary>The type and column of a named constraint; null when the table has none of that name.</summary>
        public (string type, string col)? Constraint(string table, string name)
        {
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT type, col FROM main.__constraints WHERE tbl = @t AND name = @n";
            c.Parameters.AddWithValue("@t", table); c.Parameters.AddWithValue("@n", name);
            using var r = c.ExecuteReader();
            if (!r.Read()) return null;
            return (r.GetString(0), r.IsDBNull(1) ? null : r.GetString(1));
        }

        static string ActionDesc(string col) => "CASE " + col + " WHEN 1 THEN 'CASCADE' WHEN 2 THEN 'SET_NULL' WHEN 3 THEN 'SET_DEFAULT' ELSE 'NO_ACTION' END";

        /// <summary>Keeps a named foreign key's columns, referenced table and columns and its actions, which sys.foreign_keys and sys.foreign_key_columns answer.</summary>
        void KeepForeignKey(string table, string name, ForeignKeyConstraintDefinition fk, string col)
        {
            int Action(DeleteUpdateAction a) => a == DeleteUpdateAction.Cascade ? 1 : a == DeleteUpdateAction.SetNull ? 2 : a == DeleteUpdateAction.SetDefault ? 3 : 0;
            var cols = fk.Columns.Count > 0 ? fk.Columns.Select(x => x.Value).ToList() : new List<string> { col };
            string reftbl = fk.ReferenceTableName.BaseIdentifier.Value;
            var refcols = fk.ReferencedTableColumns.Count > 0 ? fk.ReferencedTableColumns.Select(x => x.Value).ToList() : Columns(reftbl).Where(x => x.Pk > 0).OrderBy(x => x.Pk).Select(x => x.Name).ToList();
            for (int i = 0; i < cols.Count; i++)
            {
                using var c = _s.Conn.CreateCommand();
                c.CommandText = (i == 0 ? "DELETE FROM main.__foreignkeys WHERE tbl = @t AND name = @n; " : "") + "INSERT INTO main.__foreignkeys VALUES (@t, @n, @o, @c, @rt, @rc, @u, @d)";
                c.Parameters.AddWithValue("@t", table); c.Parameters.AddWithValue("@n", name); c.Parameters.AddWithValue("@o", i + 1); c.Parameters.AddWithValue("@c", cols[i]);
                c.Parameters.AddWithValue("@rt", reftbl); c.Parameters.AddWithValue("@rc", i < refcols.Count ? refcols[i] : (object)DBNull.Value);
                c.Parameters.AddWithValue("@u", Action(fk.UpdateAction)); c.Parameters.AddWithValue("@d", Action(fk.DeleteAction));
                c.ExecuteNonQuery();
            }
            // ON DELETE CASCADE: a referenced row's delete takes the rows that reference it (a native trigger, as
            // PRAGMA foreign_keys stays off for the tables' own checks).
            if (Action(fk.DeleteAction) == 1 && refcols.Count == cols.Count)
                _s.Exec("DROP TRIGGER IF EXISTS main." + Translator.Quote("__fk_" + name) + "; CREATE TRIGGER main." + Translator.Quote("__fk_" + name) +
                        " AFTER DELETE ON " + Translator.Quote(reftbl) + " BEGIN DELETE FROM " + Translator.Quote(table) + " WHERE " +
                        string.Join(" AND ", cols.Select((x, i) => Translator.Quote(x) + " = OLD." + Translator.Quote(refcols[i]))) + "; END");
        }

        /// <summary>Forgets one named constraint of a table, or all of them when <paramref name="name"/> is null.</summary>
        public void DropConstraint(string table, string name)
        {
            var cascades = new List<string>();
            using (var q = _s.Conn.CreateCommand())
            {
                q.CommandText = "SELECT DISTINCT name FROM main.__foreignkeys WHERE tbl = @t" + (name != null ? " AND name = @n" : "");
                q.Parameters.AddWithValue("@t", table); if (name != null) q.Parameters.AddWithValue("@n", name);
                using var r = q.ExecuteReader();
                while (r.Read()) cascades.Add(r.GetString(0));
            }
            foreach (var fk in cascades) _s.Exec("DROP TRIGGER IF EXISTS main." + Translator.Quote("__fk_" + fk));
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "DELETE FROM main.__foreignkeys WHERE tbl = @t" + (name != null ? " AND name = @n" : "") + "; DELETE FROM main.__constraints WHERE tbl = @t" + (name != null ? " AND name = @n" : "");
            c.Parameters.AddWithValue("@t", table); if (name != null) c.Parameters.AddWithValue("@n", name);
            c.ExecuteNonQuery();
        }

        /// <summary>Keeps the names of the named constraints (other than the primary key) in a table definition.</summary>
        public void KeepConstraintNames(string table, TableDefinition def)
        {
            void Keep(ConstraintDefinition con, string col)
            {
                // Only constraints that carry a name are kept. An unnamed foreign key is therefore
                // missing from sys.foreign_keys, and no ON DELETE CASCADE trigger is made for it,
                // whereas SQL Server records unnamed constraints too under generated names.
                if (con.ConstraintIdentifier == null || con is UniqueConstraintDefinition u && u.IsPrimaryKey) return;
                string type = con is ForeignKeyConstraintDefinition ? "F" : con is CheckConstraintDefinition ? "C" : con is DefaultConstraintDefinition ? "D" : "UQ";
                SetConstraint(table, con.ConstraintIdentifier.Value, type, (con as DefaultConstraintDefinition)?.Column?.Value ?? col);
                if (con is ForeignKeyConstraintDefinition fk) KeepForeignKey(table, con.ConstraintIdentifier.Value, fk, col);
            }
            if (def == null) return;
            foreach (var c in def.ColumnDefinitions)
            {
                foreach (var con in c.Constraints) Keep(con, c.ColumnIdentifier.Value);
                if (c.DefaultConstraint != null) Keep(c.DefaultConstraint, c.ColumnIdentifier.Value);
            }
            foreach (var con in def.TableConstraints) Keep(con, null);
        }

        /// <summary>OBJECT_ID('name'[, 'type']).</summary>
        public long? ObjectId(string name, string type)
        {
            if (name == null) return null;
            var parts = name.Split('.').Select(Translator.Unquote).ToList();
            string baseName = parts.Last();
            using var c = _s.Conn.CreateCommand();
            if (baseName.StartsWith("#"))
            {
                c.CommandText = "SELECT count(*) FROM sqlite_temp_master WHERE type = 'table' AND name = @n";
                c.Parameters.AddWithValue("@n", baseName);
                return Convert.ToInt64(c.ExecuteScalar()) > 0 ? Values.ObjectId(baseName) : (long?)null;
            }
            c.CommandText = "SELECT type FROM \"sys.objects\" WHERE name = @n";
            c.Parameters.AddWithValue("@n", baseName);
            var t = c.ExecuteScalar() as string;
            if (t == null) return null;
            if (type != null)
            {
                type = type.Trim().ToUpperInvariant();
                // With type 'FN', a table-valued function (IF or TF) is also found here, whereas
                // SQL Server's OBJECT_ID matches each function only by its own type code.
                if (type != t && !(type == "FN" && (t == "IF" || t == "TF"))) return null;
            }
            return Values.ObjectId(baseName);
        }

        public long? ColumnLength(string table, string column)
        {
            if (table == null || column == null) return null;
            table = Translator.Unquote(table.Split('.').Last());
            using var c = _s.Conn.CreateCommand();
            c.CommandText = "SELECT max_length FROM \"sys.columns\" WHERE object_id = tsql_objid(@t) AND name = @c";
            c.Parameters.AddWithValue("@t", table); c.Parameters.AddWithValue("@c", column);
            var v = c.ExecuteScalar();
            return v == null || v is DBNull ? (long?)null : Convert.ToInt64(v);
        }

        readonly HashSet<string> _registered = new HashSet<string>(StringComparer.OrdinalIgnoreCase);

        /// <summary>Makes a T-SQL scalar function callable from SQLite.</summary>
        public void RegisterFunction(string name)
        {
            if (_registered.Contains(name)) return;
            var s = _s;
            _s.Conn.CreateFunction<object>(name, (object[] args) => s.CallScalarFunction(name, args), false);
            _registered.Add(name);
        }
    }
}
