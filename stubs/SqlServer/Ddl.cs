// Stand-in for SQL Server: schema statements (tables, indexes, procedures, functions, views,
// triggers, databases, backup/restore as file copies) and the system procedures the program
// calls (sp_databases, sp_detach_db, sp_attach_db, sp_executesql, sp_helptext ...).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
    static class DdlRunner
    {
        static string Text(TSqlFragment f)
        {
            var sb = new System.Text.StringBuilder();
            for (int i = f.FirstTokenIndex; i <= f.LastTokenIndex; i++) sb.Append(f.ScriptTokenStream[i].Text);
            return sb.ToString();
        }

        static string Name(SchemaObjectName n) => n.BaseIdentifier.Value;

        static void Module(Session s, TSqlStatement st, string name, string type, string parent, bool isAlter, bool orAlter)
        {
            string existing = s.Catalog.ModuleType(name);
            if (!isAlter && !orAlter && (existing != null || (type != "V" && s.Catalog.ObjectId(name, null) != null)))
                throw new SqlError(2714, "There is already an object named '" + name + "' in the database.");
            if (isAlter && existing == null) throw new SqlError(208, "Invalid object name '" + name + "'.");
            string text = Text(st);
            // stored as CREATE so that it parses back on its own
            if (isAlter || orAlter)
            {
                int k = text.IndexOf("ALTER", StringComparison.OrdinalIgnoreCase);
                if (orAlter)
                {
                    var m = System.Text.RegularExpressions.Regex.Match(text, @"CREATE\s+OR\s+ALTER", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
                    if (m.Success) text = text.Substring(0, m.Index) + "CREATE" + text.Substring(m.Index + m.Length);
                }
                else if (k >= 0) text = text.Substring(0, k) + "CREATE" + text.Substring(k + 5);
            }
            s.Catalog.SaveModule(name, type, parent, text);
        }

        public static void Run(Session s, TSqlStatement st, Frame f, TdsConnection.Output o)
        {
            var tr = new Translator(s, f);
            switch (st)
            {
                case CreateTableStatement ct:
                    {
                        string name = Name(ct.SchemaObjectName);
                        bool temp = name.StartsWith("#");
                        string defs = s.ColumnDefs(ct.Definition, f, name, temp);
                        s.Exec("CREATE " + (temp ? "TEMP " : "") + "TABLE " + tr.TableName(ct.SchemaObjectName) + " (" + defs + ")");
                        if (!temp) s.Catalog.KeepConstraintNames(name, ct.Definition);
                        if (temp && f.Proc != null) f.TempTables.Add(name);
                        return;
                    }
                case AlterTableAddTableElementStatement at:
                    {
                        string table = Name(at.SchemaObjectName);
                        s.Catalog.KeepConstraintNames(table, at.Definition);
                        foreach (var c in at.Definition.ColumnDefinitions)
                        {
                            string type = Translator.TypeText(c.DataType);
                            var stype = SqlType.FromName(type);
                            string def = c.DefaultConstraint != null ? " DEFAULT (" + s.DefaultFor(c.DefaultConstraint.Expression, f) + ")" : "";
                            bool notNull = c.Constraints.OfType<NullableConstraintDefinition>().Any(n => !n.Nullable);
                            if (c.IdentityOptions != null)
                            {
                                var cols = s.Catalog.Columns(table);
                                var copy = cols.ToDictionary(x => x.Name, x => Translator.Quote(x.Name));
                                foreach (var x in cols) if (x.Identity) x.Identity = false;
                                cols.Insert(0, new Catalog.ColInfo { Name = c.ColumnIdentifier.Value, Type = "INTEGER", Identity = true, Pk = 1 });
                                foreach (var x in cols.Skip(1)) x.Pk = 0;
                                s.Catalog.Rebuild(table, cols, copy);
                                continue;
                            }
                            string sql = "ALTER TABLE " + tr.TableName(at.SchemaObjectName) + " ADD COLUMN " + Translator.Quote(c.ColumnIdentifier.Value) + " " + type +
                                         (stype?.Kind == SqlKind.NVarChar ? " COLLATE NOCASE" : "") + (notNull && def.Length > 0 ? " NOT NULL" : "") + def;
                            // A NOT NULL column added without a default is filled here with '' for
                            // nvarchar and 0 for any other type, so it is added even to a table
                            // that has rows; SQL Server refuses such a column unless the table is
                            // empty.
                            if (notNull && def.Length == 0) sql += " NOT NULL DEFAULT " + (stype?.Kind == SqlKind.NVarChar ? "''" : "0");
                            try { s.Exec(sql); }
                            catch (SqlError e) when (e.Message.Contains("non-constant default"))
                            {
                                // SQLite adds a column with a default such as CAST(0 AS BIT) only to an empty table: the table is built anew
                                var cols = s.Catalog.Columns(table);
                                var copy = cols.ToDictionary(x => x.Name, x => Translator.Quote(x.Name));
                                cols.Add(new Catalog.ColInfo { Name = c.ColumnIdentifier.Value, Type = type, NotNull = notNull, Default = s.DefaultFor(c.DefaultConstraint.Expression, f) });
                                s.Catalog.Rebuild(table, cols, copy);
                            }
                            // as SQL Server: a nullable column's default is for new rows only, unless WITH VALUES
                            if (!notNull && def.Length > 0 && !c.DefaultConstraint.WithValues)
                                s.Exec("UPDATE " + tr.TableName(at.SchemaObjectName) + " SET " + Translator.Quote(c.ColumnIdentifier.Value) + " = NULL");
                        }
                        foreach (var con in at.Definition.TableConstraints)
                        {
                            if (con is UniqueConstraintDefinition u)
                            {
                                var names = u.Columns.Select(c => c.Column.MultiPartIdentifier.Identifiers.Last().Value).ToList();
                                if (u.IsPrimaryKey)
                                {
                                    var cols = s.Catalog.Columns(table);
                                    var copy = cols.ToDictionary(x => x.Name, x => Translator.Quote(x.Name));
                                    foreach (var x in cols) { x.Pk = 0; int k = names.FindIndex(n => n.Equals(x.Name, StringComparison.OrdinalIgnoreCase)); if (k >= 0) { x.Pk = k + 1; x.NotNull = true; } }
                                    if (cols.Any(x => x.Identity) && !(names.Count == 1 && cols.First(x => x.Identity).Name.Equals(names[0], StringComparison.OrdinalIgnoreCase)))
                                        foreach (var x in cols.Where(x => x.Identity)) { x.Identity = false; x.Type = "int"; }
                                    s.Catalog.Rebuild(table, cols, copy);
                                    s.Catalog.SetPkName(table, u.ConstraintIdentifier?.Value);
                                }
                                else
                                {
                                    string ix = u.ConstraintIdentifier?.Value ?? "UQ_" + table + "_" + string.Join("_", names);
                                    // A unique constraint whose index name is already taken is
                                    // passed over without an error here, where SQL Server raises
                                    // an error for a duplicate object name.
                                    s.Exec("CREATE UNIQUE INDEX IF NOT EXISTS " + Translator.Quote(table + "_" + ix) + " ON " + Translator.Quote(table) + " (" + string.Join(", ", names.Select(Translator.Quote)) + ")");
                                }
                            }
                            else if (con is DefaultConstraintDefinition dc && dc.Column != null)
                            {
                                var cols = s.Catalog.Columns(table);
                                var copy = cols.ToDictionary(x => x.Name, x => Translator.Quote(x.Name));
                                var col = cols.FirstOrDefault(x => x.Name.Equals(dc.Column.Value, StringComparison.OrdinalIgnoreCase));
                                if (col == null) throw new SqlError(1752, "Column '" + dc.Column.Value + "' in table '" + table + "' is invalid for creating a default constraint.");
                                col.Default = s.DefaultFor(dc.Expression, f);
                                s.Catalog.Rebuild(table, cols, copy);
                            }
                        }
                        return;
                    }
                case AlterTableAlterColumnStatement ac:
                    {
                        string table = Name(ac.SchemaObjectName);
                        var cols = s.Catalog.Columns(table);
                        var copy = cols.ToDictionary(x => x.Name, x => Translator.Quote(x.Name));
                        var col = cols.FirstOrDefault(x => x.Name.Equals(ac.ColumnIdentifier.Value, StringComparison.OrdinalIgnoreCase));
                        if (col == null) throw new SqlError(4924, "ALTER TABLE ALTER COLUMN failed because column '" + ac.ColumnIdentifier.Value + "' does not exist in table '" + table + "'.");
                        if (ac.DataType != null)
                        {
                            string type = Translator.TypeText(ac.DataType);
                            if (!col.Identity) col.Type = type;
                            var stype = SqlType.FromName(type);
                            copy[col.Name] = "tsql_convert('" + type + "', " + Translator.Quote(col.Name) + ", NULL)";
                        }
                        if (ac.AlterTableAlterColumnOption == AlterTableAlterColumnOption.NotNull) col.NotNull = true;
                        else if (ac.AlterTableAlterColumnOption == AlterTableAlterColumnOption.Null) col.NotNull = false;
                        else if (ac.DataType != null) col.NotNull = false;
                        if (col.NotNull)
                            using (var c = s.Conn.CreateCommand())
                            {
                                c.CommandText = "SELECT count(*) FROM " + Translator.Quote(table) + " WHERE " + Translator.Quote(col.Name) + " IS NULL";
                                if (Convert.ToInt64(c.ExecuteScalar()) > 0)
                                    throw new SqlError(515, "Cannot insert the value NULL into column '" + col.Name + "', table '" + s.Database + ".dbo." + table + "'; column does not allow nulls. UPDATE fails.");
                            }
                        s.Catalog.Rebuild(table, cols, copy);
                        return;
                    }
                case AlterTableDropTableElementStatement ad:
                    {
                        string table = Name(ad.SchemaObjectName);
                        var kind = TableElementType.NotSpecified;
                        foreach (var el in ad.AlterTableDropTableElements)
                        {
                            string n = el.Name.Value;
                            var cols = s.Catalog.Columns(table);
                            // DROP COLUMN a, b: the names after the first keep its kind
                            if (el.TableElementType != TableElementType.NotSpecified) kind = el.TableElementType;
                            if (kind == TableElementType.Column)
                            {
                                if (!cols.Any(x => x.Name.Equals(n, StringComparison.OrdinalIgnoreCase)))
                                    throw new SqlError(4924, "ALTER TABLE DROP COLUMN failed because column '" + n + "' does not exist in table '" + table + "'.");
                                cols.RemoveAll(x => x.Name.Equals(n, StringComparison.OrdinalIgnoreCase));
                                s.Catalog.Rebuild(table, cols, cols.ToDictionary(x => x.Name, x => Translator.Quote(x.Name)));
                            }
                            else if (n.Equals(s.Catalog.PkName(table), StringComparison.OrdinalIgnoreCase) && cols.Any(x => x.Pk > 0))
                            {
                                foreach (var x in cols) { if (x.Identity) x.Type = "int"; x.Identity = false; x.Pk = 0; }
                                s.Catalog.Rebuild(table, cols, cols.ToDictionary(x => x.Name, x => Translator.Quote(x.Name)));
                                s.Catalog.SetPkName(table, null);
                            }
                            else
                            {
                                var con = s.Catalog.Constraint(table, n);
                                var col = con?.type == "D" ? cols.FirstOrDefault(x => x.Name.Equals(con?.col, StringComparison.OrdinalIgnoreCase))
                                        : n.StartsWith("DF_", StringComparison.OrdinalIgnoreCase) ? cols.FirstOrDefault(x => n.Equals("DF_" + table + "_" + x.Name, StringComparison.OrdinalIgnoreCase)) ?? cols.FirstOrDefault(x => n.EndsWith("_" + x.Name, StringComparison.OrdinalIgnoreCase)) : null;
                                bool index = IndexExists(s, table + "_" + n);
                                if (con == null && !index && col?.Default == null)
                                    throw new SqlError(3728, "'" + n + "' is not a constraint. Could not drop constraint. See previous errors.");
                                if (col != null && col.Default != null) { col.Default = null; s.Catalog.Rebuild(table, cols, cols.ToDictionary(x => x.Name, x => Translator.Quote(x.Name))); }
                                if (index) s.Exec("DROP INDEX IF EXISTS " + Translator.Quote(table + "_" + n));
                                s.Catalog.DropConstraint(table, n);
                            }
                        }
                        return;
                    }
                // ALTER TABLE ... CHECK or NOCHECK CONSTRAINT does nothing in this stub, whereas
                // SQL Server turns checking of the named constraints on or off.
                case AlterTableConstraintModificationStatement _: return;
                case AlterTableTriggerModificationStatement tm:
                    {
                        string table = Name(tm.SchemaObjectName);
                        bool disable = tm.TriggerEnforcement == TriggerEnforcement.Disable;
                        if (tm.All) s.Catalog.SetTriggerDisabled(table, null, disable);
                        else foreach (var t in tm.TriggerNames) s.Catalog.SetTriggerDisabled(table, t.Value, disable);
                        return;
                    }
                case EnableDisableTriggerStatement ed:
                    {
                        bool disable = ed.TriggerEnforcement == TriggerEnforcement.Disable;
                        string table = ed.TriggerObject?.Name != null ? Name(ed.TriggerObject.Name) : null;
                        if (ed.All) s.Catalog.SetTriggerDisabled(table, null, disable);
                        else foreach (var t in ed.TriggerNames) s.Catalog.SetTriggerDisabled(table, Name(t), disable);
                        return;
                    }
                case DropTableStatement dt:
                    foreach (var n in dt.Objects)
                    {
                        string name = Name(n);
                        if (!dt.IsIfExists && s.Catalog.ObjectId(name, null) == null && !name.StartsWith("#"))
                            throw new SqlError(3701, "Cannot drop the table '" + name + "', because it does not exist or you do not have permission.", 11);
                        // A temp table (a name starting with #) is always dropped with IF EXISTS,
                        // so dropping one that does not exist gives no error here; SQL Server
                        // raises 3701 for it as for any table.
                        s.Exec("DROP TABLE " + (dt.IsIfExists || name.StartsWith("#") ? "IF EXISTS " : "") + tr.TableName(n));
                        if (!name.StartsWith("#")) { s.Exec("DELETE FROM main.__modules WHERE type = 'TR' AND parent = '" + name.Replace("'", "''") + "'"); s.Catalog.SetPkName(name, null); s.Catalog.DropConstraint(name, null); }
                    }
                    return;
                case TruncateTableStatement tt: s.Exec("DELETE FROM " + tr.TableName(tt.TableName)); return;
                case CreateIndexStatement ci:
                    {
                        string table = Name(ci.OnName);
                        // Only the key column names and DESC are used. INCLUDE columns, a WHERE
                        // filter, CLUSTERED and the WITH options are dropped, while SQL Server
                        // keeps included columns in the index and indexes only the rows that match
                        // the filter.
                        string cols = string.Join(", ", ci.Columns.Select(c => Translator.Quote(c.Column.MultiPartIdentifier.Identifiers.Last().Value) + (c.SortOrder == SortOrder.Descending ? " DESC" : "")));
                        s.Exec("CREATE " + (ci.Unique ? "UNIQUE " : "") + "INDEX " + Translator.Quote(table + "_" + ci.Name.Value) + " ON " + tr.TableName(ci.OnName) + " (" + cols + ")");
                        return;
                    }
                case DropIndexStatement di:
                    foreach (var cl in di.DropIndexClauses)
                    {
                        if (cl is DropIndexClause d) s.Exec("DROP INDEX " + (di.IsIfExists ? "IF EXISTS " : "") + Translator.Quote(Name(d.Object) + "_" + d.Index.Value));
                        else if (cl is BackwardsCompatibleDropIndexClause b) s.Exec("DROP INDEX " + (di.IsIfExists ? "IF EXISTS " : "") + Translator.Quote(b.Index.BaseIdentifier.Value + "_" + b.Index.ChildIdentifier.Value));
                    }
                    return;
                case CreateOrAlterProcedureStatement cap: Module(s, st, Name(cap.ProcedureReference.Name), "P", null, false, true); return;
                case AlterProcedureStatement ap: Module(s, st, Name(ap.ProcedureReference.Name), "P", null, true, false); return;
                case CreateProcedureStatement cp: Module(s, st, Name(cp.ProcedureReference.Name), "P", null, false, false); return;
                case FunctionStatementBody fs:
                    {
                        string type = fs.ReturnType is ScalarFunctionReturnType ? "FN" : fs.ReturnType is SelectFunctionReturnType ? "IF" : "TF";
                        Module(s, st, Name(fs.Name), type, null, st is AlterFunctionStatement, st is CreateOrAlterFunctionStatement);
                        return;
                    }
                case TriggerStatementBody tb:
                    Module(s, st, Name(tb.Name), "TR", Name(tb.TriggerObject.Name), st is AlterTriggerStatement, st is CreateOrAlterTriggerStatement);
                    return;
                case ViewStatementBody vb:
                    {
                        string name = Name(vb.SchemaObjectName);
                        bool alter = st is AlterViewStatement || st is CreateOrAlterViewStatement;
                        if (alter) s.Exec("DROP VIEW IF EXISTS " + Translator.Quote(name));
                        Module(s, st, name, "V", null, st is AlterViewStatement, st is CreateOrAlterViewStatement);
                        string select = tr.Translate(vb.SelectStatement.QueryExpression);
                        if (vb.SelectStatement.WithCtesAndXmlNamespaces != null) select = new Translator(s, f).Translate(vb.SelectStatement.WithCtesAndXmlNamespaces) + " " + select;
                        string cols = vb.Columns.Count > 0 ? " (" + string.Join(", ", vb.Columns.Select(c => Translator.Quote(c.Value))) + ")" : "";
                        try { s.Exec("CREATE VIEW " + Translator.Quote(name) + cols + " AS " + select); }
                        catch { s.Catalog.DropModule(name, "V"); throw; }
                        return;
                    }
                case DropProcedureStatement dp: DropModules(s, dp.Objects, "P", dp.IsIfExists); return;
                case DropFunctionStatement dfn: DropModules(s, dfn.Objects, null, dfn.IsIfExists); return;
                case DropTriggerStatement dtr: DropModules(s, dtr.Objects, "TR", dtr.IsIfExists); return;
                case DropViewStatement dv:
                    foreach (var n in dv.Objects)
                    {
                        if (!dv.IsIfExists && s.Catalog.ObjectId(Name(n), "V") == null) throw new SqlError(3701, "Cannot drop the view '" + Name(n) + "', because it does not exist or you do not have permission.", 11);
                        s.Exec("DROP VIEW IF EXISTS " + Translator.Quote(Name(n)));
                        s.Catalog.DropModule(Name(n), "V");
                    }
                    return;
                case CreateDatabaseStatement cd: CreateDatabase(s, cd); return;
                case DropDatabaseStatement dd:
                    foreach (var d in dd.Databases)
                    {
                        var dbs = Catalog.Databases(s.Server);
                        if (!dbs.TryGetValue(d.Value, out string file))
                        {
                            if (dd.IsIfExists) continue;
                            throw new SqlError(3701, "Cannot drop the database '" + d.Value + "', because it does not exist or you do not have permission.", 11);
                        }
                        if (d.Value.Equals(s.Database, StringComparison.OrdinalIgnoreCase)) throw new SqlError(3702, "Cannot drop database \"" + d.Value + "\" because it is currently in use.");
                        string log = Catalog.LocalPath(Catalog.Files(file, d.Value).Last().Physical);
                        if (log.EndsWith(".ldf", StringComparison.OrdinalIgnoreCase)) try { File.Delete(log); } catch { }
                        dbs.Remove(d.Value);
                        Catalog.SaveDatabases(s.Server, dbs);
                        SqliteConnection.ClearAllPools();
                        foreach (var x in new[] { file, file + "-wal", file + "-shm" }) try { File.Delete(x); } catch { }
                    }
                    return;
                case AlterDatabaseModifyNameStatement mn:
                    {
                        var dbs = Catalog.Databases(s.Server);
                        if (!dbs.TryGetValue(mn.DatabaseName.Value, out string file)) throw new SqlError(911, "Database '" + mn.DatabaseName.Value + "' does not exist.");
                        dbs.Remove(mn.DatabaseName.Value); dbs[mn.NewDatabaseName.Value] = file;
                        Catalog.SaveDatabases(s.Server, dbs);
                        return;
                    }
                // Every other ALTER DATABASE form is accepted and ignored here, while SQL Server
                // applies the option it sets, such as SET options, files or collation.
                case AlterDatabaseStatement _: return;
                case BackupDatabaseStatement bd:
                    {
                        string db = bd.DatabaseName.Value ?? Translator.Unquote(bd.DatabaseName.ValueExpression?.ToString() ?? "");
                        if (bd.DatabaseName.ValueExpression is VariableReference bv) db = Values.ToText(f.Get(bv.Name));
                        string file = Catalog.DatabaseFile(s.Server, db) ?? throw new SqlError(911, "Database '" + db + "' does not exist.");
                        // Only the first device is written. Any file already there is replaced by
                        // a SQLite copy of the database made with VACUUM INTO. SQL Server stripes
                        // a backup across all listed devices and, without INIT, appends a new
                        // backup set to an existing media file.
                        string dest = Catalog.LocalPath(DeviceName(s, bd.Devices.FirstOrDefault(), f));
                        if (File.Exists(dest)) File.Delete(dest);
                        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(dest)));
                        using (var c = Catalog.Open(s.Server, file))
                        using (var cmd = c.CreateCommand()) { cmd.CommandText = "VACUUM INTO @d"; cmd.Parameters.AddWithValue("@d", dest); cmd.ExecuteNonQuery(); }
                        o.Info("BACKUP DATABASE successfully processed.");
                        return;
                    }
                case RestoreStatement rs:
                    {
                        string device = DeviceName(s, rs.Devices.FirstOrDefault(), f);
                        string src = Catalog.LocalPath(device);
                        if (!File.Exists(src)) throw new SqlError(3201, "Cannot open backup device '" + device + "'. Operating system error 2(The system cannot find the file specified.).");
                        // Only FILELISTONLY is told apart here. HEADERONLY, VERIFYONLY, LABELONLY
                        // and RESTORE LOG all go on to restore the database, while SQL Server
                        // reads the header, checks the backup or applies the log.
                        if (rs.Kind == RestoreStatementKind.FileListOnly)
                        {
                            // the backup's files as its database had them
                            var fl = new ResultSet();
                            // Only six of the columns SQL Server returns for FILELISTONLY are
                            // given; SQL Server adds MaxSize, the LSN columns and more. Size here
                            // is the backup file's length for the data row and 0 for the log row.
                            foreach (var (cn, ct) in new[] { ("LogicalName", new SqlType(SqlKind.NVarChar, 128)), ("PhysicalName", new SqlType(SqlKind.NVarChar, 260)), ("Type", new SqlType(SqlKind.NVarChar, 1)),
                                                             ("FileGroupName", new SqlType(SqlKind.NVarChar, 128)), ("Size", new SqlType(SqlKind.Decimal) { Precision = 20 }), ("FileId", new SqlType(SqlKind.BigInt)) })
                                fl.Columns.Add(new Column { Name = cn, Type = ct });
                            foreach (var df in Catalog.Files(src, Path.GetFileNameWithoutExtension(src)))
                                fl.Rows.Add(new object[] { df.Name, df.Physical, df.Type == 0 ? "D" : "L", df.Type == 0 ? "PRIMARY" : null, df.Type == 0 ? new FileInfo(src).Length : 0m, (long)df.Type + 1 });
                            s.Emit(fl);
                            return;
                        }
                        string db = rs.DatabaseName.Value;
                        var dbs = Catalog.Databases(s.Server);
                        string dest = null;
                        var moves = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
                        // Of the WITH options only MOVE is read. NORECOVERY, REPLACE, STATS and
                        // the rest are ignored, so the database is usable right after every
                        // restore here, unlike SQL Server under NORECOVERY.
                        foreach (var opt in rs.Options.OfType<MoveRestoreOption>())
                        {
                            string given = Values.ToText(s.Eval(opt.OSFileName, f));
                            moves[Values.ToText(s.Eval(opt.LogicalFileName, f)) ?? ""] = given;
                            if (given.EndsWith(".mdf", StringComparison.OrdinalIgnoreCase)) dest = Catalog.LocalPath(given);
                        }
                        var before = dbs.TryGetValue(db, out string cur) ? Catalog.Files(cur, db) : null;
                        if (dest == null) dest = cur ?? s.Server.DatabaseFile(db);
                        if (db.Equals(s.Database, StringComparison.OrdinalIgnoreCase)) throw new SqlError(3101, "Exclusive access could not be obtained because the database is in use.");
                        SqliteConnection.ClearAllPools();
                        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(dest)));
                        // a new file, not the old one overwritten: sessions still holding the old one keep it whole
                        foreach (var x in new[] { dest, dest + "-wal", dest + "-shm" }) try { File.Delete(x); } catch { }
                        File.Copy(src, dest, true);
                        // the backup's logical names; physical names MOVEd, else those of the database restored over (or the file here)
                        var files = Catalog.Files(dest, db);
                        foreach (var df in files)
                            df.Physical = moves.TryGetValue(df.Name, out string m) ? m : before?.FirstOrDefault(x => x.Type == df.Type)?.Physical ?? (df.Type == 0 ? dest : Catalog.LogBeside(dest, db));
                        Catalog.SaveFiles(s.Server, dest, files);
                        dbs[db] = dest;
                        Catalog.SaveDatabases(s.Server, dbs);
                        o.Info("RESTORE DATABASE successfully processed.");
                        return;
                    }
                // Service Broker objects are kept in the catalog; no broker runs them (see Engine)
                case CreateContractStatement bc: Module(s, st, bc.Name.Value, "BC", null, false, false); return;
                case CreateQueueStatement sq: Module(s, st, Name(sq.Name), "SQ", null, false, false); return;
                case CreateServiceStatement bs: Module(s, st, bs.Name.Value, "BS", null, false, false); return;
                case CreateLoginStatement cl:
                    if (!Catalog.ChangeLogin(s.Server, cl.Name.Value, true)) throw new SqlError(15025, "The server principal '" + cl.Name.Value + "' already exists.");
                    return;
                case DropLoginStatement dl:
                    if (!Catalog.ChangeLogin(s.Server, dl.Name.Value, false)) throw new SqlError(15151, "Cannot drop the login '" + dl.Name.Value + "', because it does not exist or you do not have permission.");
                    return;
                case AlterLoginStatement al:
                    // ALTER LOGIN only checks that the login exists; ENABLE, DISABLE, a new
                    // password or a new name change nothing here, unlike SQL Server.
                    if (!Catalog.HasLogin(s.Server, al.Name.Value)) throw new SqlError(15151, "Cannot alter the login '" + al.Name.Value + "', because it does not exist or you do not have permission.");
                    return;   // passwords are not checked here: nothing to keep
                // These statements are accepted with no effect. No permission, user, schema or
                // statistics is kept, ALTER INDEX neither rebuilds nor disables, and SHUTDOWN and
                // KILL stop neither the server nor a session, all of which SQL Server does.
                case GrantStatement _: case DenyStatement _: case RevokeStatement _: case CreateUserStatement _:
                case CreateSchemaStatement _: case ReconfigureStatement _: case AlterUserStatement _: case DropUserStatement _:
                case CreateStatisticsStatement _: case UpdateStatisticsStatement _: case AlterIndexStatement _: case ShutdownStatement _: case KillStatement _:
                    return;
            }
            // Any statement kind not matched above fails with error 40000 here, though SQL Server
            // would run it.
            throw new SqlError(40000, "The stand-in does not run " + st.GetType().Name.Replace("Statement", "") + " statements.");
        }

        static bool IndexExists(Session s, string name)
        {
            using var c = s.Conn.CreateCommand();
            c.CommandText = "SELECT count(*) FROM main.sqlite_master WHERE type = 'index' AND name = @n";
            c.Parameters.AddWithValue("@n", name);
            return Convert.ToInt64(c.ExecuteScalar()) > 0;
        }

        static string DeviceName(Session s, DeviceInfo d, Frame f)
        {
            if (d == null) throw new SqlError(3201, "No backup device given.");
            if (d.PhysicalDevice != null) return Values.ToText(s.Eval(d.PhysicalDevice, f));
            return d.LogicalDevice?.Value;
        }

        static void DropModules(Session s, IList<SchemaObjectName> names, string type, bool ifExists)
        {
            foreach (var n in names)
                if (!s.Catalog.DropModule(Name(n), type) && !ifExists)
                    throw new SqlError(3701, "Cannot drop the " + (type == "P" ? "procedure" : type == "TR" ? "trigger" : "function") + " '" + Name(n) + "', because it does not exist or you do not have permission.", 11);
        }

        static void CreateDatabase(Session s, CreateDatabaseStatement cd)
        {
            string name = cd.DatabaseName.Value;
            var dbs = Catalog.Databases(s.Server);
            if (dbs.ContainsKey(name)) throw new SqlError(1801, "Database '" + name + "' already exists. Choose a different database name.");
            string file = null;
            // the files as the program names them: data files in the file groups, log files after LOG ON (to attach: by .ldf)
            var decl = cd.FileGroups.SelectMany(g => g.FileDeclarations).Select(fd => (fd, log: false))
                         .Concat((cd.LogOn ?? (IEnumerable<FileDeclaration>)new FileDeclaration[0]).Select(fd => (fd, log: true)))
                         .Select(x => (logical: x.fd.Options.OfType<NameFileDeclarationOption>().FirstOrDefault()?.LogicalFileName?.Value,
                                       given: x.fd.Options.OfType<FileNameFileDeclarationOption>().FirstOrDefault()?.OSFileName.Value, x.log))
                         .Where(x => x.given != null).Select(x => (x.logical, x.given, log: x.log || x.given.EndsWith(".ldf", StringComparison.OrdinalIgnoreCase))).ToList();
            var data = decl.FirstOrDefault(x => !x.log); var ldf = decl.FirstOrDefault(x => x.log);
            string mdf = Catalog.LocalPath(data.given);
            bool attach = cd.AttachMode == AttachMode.Attach || cd.AttachMode == AttachMode.AttachRebuildLog;
            if (attach)
            {
                if (mdf == null || !File.Exists(mdf))
                    throw new SqlError(5120, "Unable to open the physical file \"" + mdf + "\". Operating system error 2: \"2(The system cannot find the file specified.)\".");
                file = mdf;
            }
            else if (mdf != null && Directory.Exists(Path.GetDirectoryName(Path.GetFullPath(mdf)))) file = mdf;   // where the program asked, when that folder is here
            else file = s.Server.DatabaseFile(name);
            if (cd.AttachMode != AttachMode.Attach && cd.AttachMode != AttachMode.AttachRebuildLog)
            {
                foreach (var x in new[] { file, file + "-wal", file + "-shm" }) if (File.Exists(x)) File.Delete(x);
            }
            using (var c = Catalog.Open(s.Server, file)) { }
            // an attached file keeps its logical names; the physical ones are those given now
            var had = attach ? Catalog.Files(file, name) : null;
            var rows = new Catalog.DbFile { Type = 0, Name = data.logical ?? had?[0].Name ?? name, Physical = file == mdf ? data.given : file };
            Catalog.SaveFiles(s.Server, file, new List<Catalog.DbFile> { rows,
                new Catalog.DbFile { Type = 1, Name = ldf.logical ?? had?.Last().Name ?? name + "_log", Physical = ldf.given ?? Catalog.LogBeside(rows.Physical, name) } });
            dbs[name] = file;
            Catalog.SaveDatabases(s.Server, dbs);
        }
    }

    static class SystemProcedures
    {
        /// <summary>Runs a system procedure; false when <paramref name="name"/> is none.</summary>
        public static bool Run(Session s, string name, List<(string name, object value, bool output, SqlType type)> args, TdsConnection.Output o, List<ResultSet> capture, Dictionary<string, object> outs)
        {
            object Arg(int i, string pname) =>
                args.FirstOrDefault(a => a.name != null && a.name.Equals(pname, StringComparison.OrdinalIgnoreCase)).value ??
                (i < args.Count && args[i].name == null ? args[i].value : null);
            void Emit(ResultSet rs) { if (capture != null) capture.Add(rs); else o.Result(rs); }
            switch (name.ToLowerInvariant())
            {
                case "sp_databases":
                    {
                        var rs = new ResultSet();
                        rs.Columns.Add(new Column { Name = "DATABASE_NAME", Type = new SqlType(SqlKind.NVarChar, 128) });
                        rs.Columns.Add(new Column { Name = "DATABASE_SIZE", Type = new SqlType(SqlKind.Int) });
                        rs.Columns.Add(new Column { Name = "REMARKS", Type = new SqlType(SqlKind.NVarChar, 254) });
                        foreach (var kv in Catalog.Databases(s.Server).OrderBy(k => k.Key, StringComparer.OrdinalIgnoreCase))
                        {
                            long size = File.Exists(kv.Value) ? new FileInfo(kv.Value).Length / 1024 : 0;
                            rs.Rows.Add(new object[] { kv.Key, (long)Math.Max(size, 1), null });
                        }
                        Emit(rs);
                        return true;
                    }
                case "sp_detach_db":
                    {
                        string db = Values.ToText(Arg(0, "@dbname"));
                        var dbs = Catalog.Databases(s.Server);
                        if (db == null || !dbs.ContainsKey(db)) throw new SqlError(15010, "The database '" + db + "' does not exist. Supply a valid database name.");
                        if (db.Equals(s.Database, StringComparison.OrdinalIgnoreCase)) throw new SqlError(3703, "Cannot detach the database '" + db + "' because it is currently in use.");
                        using (var c = Catalog.Open(s.Server, dbs[db])) using (var cmd = c.CreateCommand()) { cmd.CommandText = "PRAGMA wal_checkpoint(TRUNCATE)"; cmd.ExecuteNonQuery(); }
                        SqliteConnection.ClearAllPools();
                        dbs.Remove(db);
                        Catalog.SaveDatabases(s.Server, dbs);
                        return true;
                    }
                case "sp_attach_db":
                case "sp_attach_single_file_db":
                    {
                        string db = Values.ToText(Arg(0, "@dbname"));
                        string file = Catalog.LocalPath(Values.ToText(Arg(1, name.ToLowerInvariant() == "sp_attach_db" ? "@filename1" : "@physname")));
                        if (!File.Exists(file)) throw new SqlError(5120, "Unable to open the physical file \"" + file + "\".");
                        var dbs = Catalog.Databases(s.Server);
                        if (dbs.ContainsKey(db)) throw new SqlError(1801, "Database '" + db + "' already exists.");
                        var had = Catalog.Files(file, db);
                        had[0].Physical = Values.ToText(Arg(1, name.ToLowerInvariant() == "sp_attach_db" ? "@filename1" : "@physname"));
                        had[1].Physical = Values.ToText(Arg(2, "@filename2")) ?? Catalog.LogBeside(had[0].Physical, db);
                        Catalog.SaveFiles(s.Server, file, had);
                        dbs[db] = file;
                        Catalog.SaveDatabases(s.Server, dbs);
                        return true;
                    }
                case "sp_executesql":
                    {
                        string text = Values.ToText(args[0].value);
                        var f = new Frame();
                        if (args.Count > 1 && args[1].value is string decl && decl.Trim().Length > 0)
                        {
                            var frag = s.Parse("CREATE PROCEDURE __p " + decl + " AS RETURN");
                            var cp = ((TSqlScript)frag).Batches[0].Statements[0] as CreateProcedureStatement;
                            int pos = 2;
                            foreach (var p in cp.Parameters)
                            {
                                var named = args.FirstOrDefault(a => a.name != null && a.name.Equals(p.VariableName.Value, StringComparison.OrdinalIgnoreCase));
                                object v = named.name != null ? named.value : (pos < args.Count && args[pos].name == null ? args[pos].value : null);
                                pos++;
                                f.Declare(p.VariableName.Value, Session.TypeOf(p.DataType), v);
                            }
                        }
                        try { s.RunBatchInner(text, f); }
                        finally { s.DropTables(f); }
                        int k = 0;
                        foreach (var kv in f.Vars) { outs[kv.Key] = kv.Value.Value; outs["#" + (k + 2)] = kv.Value.Value; k++; }
                        return true;
                    }
                case "sp_helptext":
                    {
                        string n = Translator.Unquote(Values.ToText(Arg(0, "@objname")).Split('.').Last());
                        string text = null;
                        foreach (var t in new[] { "P", "FN", "IF", "TF", "V", "TR" }) text ??= s.Catalog.Module(n, t);
                        if (text == null) throw new SqlError(15009, "The object '" + n + "' does not exist in database '" + s.Database + "' or is invalid for this operation.");
                        var rs = new ResultSet();
                        rs.Columns.Add(new Column { Name = "Text", Type = new SqlType(SqlKind.NVarChar, 255) });
                        // Each line of the stored text becomes one row, whatever its length, with
                        // its line break added back. SQL Server's sp_helptext also breaks a line
                        // longer than 255 characters over several rows.
                        foreach (var line in text.Split('\n')) rs.Rows.Add(new object[] { line + "\n" });
                        Emit(rs);
                        return true;
                    }
                case "xp_instance_regread": case "xp_regread":
                    {
                        // the server's registry values, as xp_instance_regwrite keeps them in the data folder
                        var v = Catalog.RegistryValue(s.Server, Values.ToText(Arg(0, "@rootkey")), Values.ToText(Arg(1, "@key")), Values.ToText(Arg(2, "@value_name")));
                        object data = v == null ? null : v.Value.type == "REG_DWORD" ? (object)long.Parse(v.Value.data) : v.Value.data;
                        if (args.Count > 3) { outs[args[3].name ?? "#3"] = data; return true; }
                        var rs = new ResultSet();
                        rs.Columns.Add(new Column { Name = "Value", Type = new SqlType(SqlKind.NVarChar, 128) });
                        rs.Columns.Add(new Column { Name = "Data", Type = v?.type == "REG_DWORD" ? new SqlType(SqlKind.Int) : new SqlType(SqlKind.NVarChar, 4000) });
                        if (v != null) rs.Rows.Add(new object[] { Values.ToText(Arg(2, "@value_name")), data });
                        Emit(rs);
                        return true;
                    }
                case "xp_instance_regwrite": case "xp_regwrite":
                    {
                        string type = (Values.ToText(Arg(3, "@type")) ?? "REG_SZ").ToUpperInvariant();
                        if (type != "REG_DWORD" && type != "REG_SZ" && type != "REG_EXPAND_SZ" && type != "REG_MULTI_SZ")
                            throw new SqlError(22002, "RegSetValueEx() returned error 87, 'The parameter is incorrect.'");
                        object value = Arg(4, "@value");
                        Catalog.SetRegistryValue(s.Server, Values.ToText(Arg(0, "@rootkey")), Values.ToText(Arg(1, "@key")), Values.ToText(Arg(2, "@value_name")), type,
                                                 type == "REG_DWORD" ? Convert.ToInt64(Values.ToType(new SqlType(SqlKind.Int), value)).ToString() : Values.ToText(value));
                        return true;
                    }
                case "sp_addlogin":
                    {
                        string login = Values.ToText(Arg(0, "@loginame"));
                        if (!Catalog.ChangeLogin(s.Server, login, true)) throw new SqlError(15025, "The server principal '" + login + "' already exists.");
                        return true;
                    }
                case "sp_addsrvrolemember":
                    {
                        // roles are not kept (no permission is checked): the login must exist
                        string login = Values.ToText(Arg(0, "@loginame"));
                        if (!Catalog.HasLogin(s.Server, login)) throw new SqlError(15007, "'" + login + "' is not a valid login or you do not have permission.");
                        return true;
                    }
                // These procedures return at once with no result set and no effect. In SQL Server,
                // sp_configure without arguments lists the options, sp_password changes a
                // password, sp_addrolemember adds a role member and the extended-property
                // procedures store properties.
                case "sp_configure": case "sp_addextendedproperty": case "sp_dropextendedproperty": case "sp_updateextendedproperty":
                case "sp_grantdbaccess": case "sp_addrolemember": case "sp_dboption": case "sp_changedbowner": case "sp_recompile":
                case "sp_updatestats": case "sp_refreshview": case "sp_setapprole": case "sp_defaultdb": case "sp_password":
                    return true;
                case "sp_tablecollations_100": case "sp_tablecollations_90":
                    {
                        // one row per column; no collation names, so SqlBulkCopy adds no COLLATE
                        string t = Translator.Unquote(Values.ToText(Arg(0, "@object")).Split('.').Last());
                        var rs = new ResultSet();
                        rs.Columns.Add(new Column { Name = "colid", Type = new SqlType(SqlKind.Int) });
                        rs.Columns.Add(new Column { Name = "name", Type = new SqlType(SqlKind.NVarChar, 128) });
                        rs.Columns.Add(new Column { Name = "tds_collation", Type = new SqlType(SqlKind.VarBinary, 5) });
                        rs.Columns.Add(new Column { Name = "collation_name", Type = new SqlType(SqlKind.NVarChar, 128) });
                        var names = s.Catalog.ColumnNames(t);
                        int k = 1;
                        foreach (var n in names) rs.Rows.Add(new object[] { (long)k++, n, null, null });
                        Emit(rs);
                        return true;
                    }
                case "sp_who": case "sp_who2":
                    {
                        var rs = new ResultSet();
                        rs.Columns.Add(new Column { Name = "spid", Type = new SqlType(SqlKind.SmallInt) });
                        rs.Columns.Add(new Column { Name = "dbname", Type = new SqlType(SqlKind.NVarChar, 128) });
                        // SQL Server's sp_who and sp_who2 return one row per session, with columns
                        // such as ecid, status, loginame, hostname, blk and cmd. Here a single row
                        // with spid 51 and the current database is all either one gives.
                        rs.Rows.Add(new object[] { 51L, s.Database });
                        Emit(rs);
                        return true;
                    }
            }
            return false;
        }
    }
}
