// Stand-in for SQL Server: one client session. Parses each batch with ScriptDom, runs T-SQL's
// procedural statements itself (DECLARE, SET, IF, WHILE, BEGIN/END, RETURN, EXEC, cursors,
// transactions, procedures, functions, triggers) and hands each query to SQLite through the
// Translator. One SQLite file per database (see Catalog.cs).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
    public class Var
    {
        public SqlType Type;
        public object Value;  // as SQLite stores it
    }

    public class Frame
    {
        public readonly Dictionary<string, Var> Vars = new Dictionary<string, Var>(StringComparer.OrdinalIgnoreCase);
        public readonly Dictionary<string, string> Tables = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        public readonly Dictionary<string, Cursor> Cursors = new Dictionary<string, Cursor>(StringComparer.OrdinalIgnoreCase);
        public string Proc;
        public int ReturnValue;
        public bool IsFunction;
        public object Result;
        /// <summary>In a trigger: the columns UPDATE(column) is true for.</summary>
        public HashSet<string> UpdatedColumns;
        /// <summary>#tables made inside a procedure: dropped when it ends.</summary>
        public readonly List<string> TempTables = new List<string>();

        public SqlType TypeOf(string name) => Vars.TryGetValue(name, out var v) ? v.Type : null;
        public object Get(string name) => Vars.TryGetValue(name, out var v) ? v.Value : null;
        /// <summary>
        /// A name declared a second time replaces its variable here without error. SQL Server
        /// refuses a second DECLARE of the same name in one batch with error 134.
        /// </summary>
        public void Declare(string name, SqlType t, object value = null) => Vars[name] = new Var { Type = t, Value = Values.ToType(t, value) };
        public void Set(string name, object value)
        {
            if (!Vars.TryGetValue(name, out var v)) throw new SqlError(137, "Must declare the scalar variable \"" + name + "\".", 15);
            v.Value = Values.ToType(v.Type, value);
        }
    }

    public class Cursor
    {
        public string Select;
        public SelectStatement Statement;
        public List<object[]> Rows;
        public int Pos = -1;
    }

    enum Flow { Next, Break, Continue, Return, Goto }

    public class Session : IDisposable
    {
        public readonly Server Server;
        public readonly string User, App;
        public string Database { get; private set; }
        public string LoginDatabase;
        public SqliteConnection Conn;
        long _generation;
        public Catalog Catalog;
        public bool NoCount;
        public bool FmtOnly;
        string _bulkTable;
        public int TranCount;
        long _tranId;
        long? _identity;
        long _rowCount;
        int _fetchStatus = -1;
        int _error;
        TdsConnection.Output _out;
        int _depth;
        readonly HashSet<string> _attached = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        static readonly Dictionary<string, TSqlFragment> ParseCache = new Dictionary<string, TSqlFragment>();
        static long _nextTran = 1;

        public Session(Server s, string user, string app) { Server = s; User = string.IsNullOrEmpty(user) ? "dbo" : user; App = app; }

        public void Dispose()
        {
            try { EndWrite("ROLLBACK"); } catch { }
            Conn?.Dispose(); Conn = null;
        }

        /// <summary>Client asked to reset the pooled connection: drop temp tables and any open transaction.</summary>
        public void Reset()
        {
            if (Conn == null) return;
            try { EndWrite("ROLLBACK"); } catch { }
            TranCount = 0; NoCount = false; FmtOnly = false;
            string db = LoginDatabase ?? "master";
            // still on the login's database, no database made, restored or attached since it was opened: the
            // connection is kept and its #tables dropped, rather than opened and its catalog made again
            if (_attached.Count == 0 && _generation == Catalog.Generation && db.Equals(Database, StringComparison.OrdinalIgnoreCase))
            {
                var temp = new List<string>();
                using (var c = Conn.CreateCommand())
                {
                    c.CommandText = "SELECT name FROM temp.sqlite_master WHERE type = 'table' AND name LIKE '#%'";
                    using var r = c.ExecuteReader();
                    while (r.Read()) temp.Add(r.GetString(0));
                }
                foreach (var t in temp) Exec("DROP TABLE temp." + Translator.Quote(t));
                Catalog.ForgetColumnTypes();
                return;
            }
            Database = null;
            UseDatabase(db);   // as SQL Server: back to the login's database
        }

        public void UseDatabase(string name)
        {
            string file = Catalog.DatabaseFile(Server, name);
            if (file == null) throw new SqlError(911, "Database '" + name + "' does not exist. Make sure that the name is entered correctly.");
            // Changing the database rolls back an open transaction and closes the connection here.
            // SQL Server lets USE run inside a transaction, and the transaction stays open.
            if (TranCount > 0) { EndWrite("ROLLBACK"); TranCount = 0; }
            Conn?.Dispose();
            Conn = Catalog.Open(Server, file);
            _generation = Catalog.Generation;
            _attached.Clear();
            Database = Catalog.CanonicalName(Server, name);
            Catalog = new Catalog(this);
            Catalog.Init();
        }

        public string Attach(string db)
        {
            if (_attached.Contains(db)) return db;
            string file = Catalog.DatabaseFile(Server, db);
            if (file == null) throw new SqlError(911, "Database '" + db + "' does not exist.");
            using (var c = Conn.CreateCommand()) { c.CommandText = "ATTACH DATABASE @f AS " + Translator.Quote(db); c.Parameters.AddWithValue("@f", file); c.ExecuteNonQuery(); }
            _attached.Add(db);
            return db;
        }

        // ------------------------------------------------------------------ entry points

        public void RunBatch(string sql, TdsConnection.Output o, Frame frame = null)
        {
            _out = o;
            var f = frame ?? new Frame();
            // Any SqlError ends the whole batch here, because one catch surrounds all its
            // statements and the ones after the failing statement never run. SQL Server ends only
            // the statement for many errors, such as a duplicate key (2627) or a NULL in a NOT
            // NULL column (515), and goes on with the next statement unless XACT_ABORT is on.
            try
            {
                var script = Parse(sql);
                foreach (var batch in ((TSqlScript)script).Batches)
                {
                    if (RunList(batch.Statements, f) == Flow.Return) break;
                }
            }
            catch (SqlError e) { _error = e.Number; o.Error(e, f.Proc); }
            catch (Exception e) when (!(e is IOException)) { Console.Error.WriteLine("batch: " + e); o.Error(new SqlError(50000, "The stand-in failed on this batch: " + e.Message), f.Proc); }
            finally
            {
                DropTableVariables(f);
                foreach (var t in _tempFunctionTables) try { Exec("DROP TABLE IF EXISTS temp." + Translator.Quote(t)); } catch { }
                _tempFunctionTables.Clear();
            }
        }

        public List<Parameter> RunRpc(string proc, List<Parameter> pars, TdsConnection.Output o, out int returnStatus)
        {
            _out = o;
            returnStatus = 0;
            string name = Translator.Unquote(proc.Split('.').Last());
            if (name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
            {
                var f = new Frame();
                string text = Values.ToText(pars[0].Value);
                if (pars.Count > 1)
                {
                    var decl = ParseParamDecl(Values.ToText(pars[1].Value));
                    foreach (var p in pars.Skip(2))
                    {
                        var t = decl.TryGetValue(p.Name, out var dt) ? dt : p.Type;
                        f.Declare(p.Name, t, Values.ToDb(p.Value));
                    }
                }
                RunBatch(text, o, f);
                foreach (var p in pars.Skip(2)) if (p.Output) p.Value = Values.FromDb(p.Type, f.Get(p.Name));
                return pars;
            }
            try
            {
                var args = pars.Select(p => (p.Name, p.Default ? DefaultMarker : (object)Values.ToDb(p.Value), p.Output, p.Type)).ToList();
                var outs = CallProcedure(name, args, out returnStatus);
                foreach (var p in pars)
                    if (p.Output && outs.TryGetValue(p.Name, out object v))
                    {
                        // the value goes back in the procedure's own type for the parameter
                        if (_lastOutTypes.TryGetValue(p.Name, out var pt)) p.Type = pt;
                        p.Value = Values.FromDb(p.Type, v);
                    }
            }
            catch (SqlError e) { _error = e.Number; o.Error(e, name); }
            catch (Exception e) when (!(e is IOException)) { Console.Error.WriteLine("rpc: " + e); o.Error(new SqlError(50000, "The stand-in failed on this call: " + e.Message), name); }
            return pars;
        }

        Dictionary<string, SqlType> ParseParamDecl(string decl)
        {
            var d = new Dictionary<string, SqlType>(StringComparer.OrdinalIgnoreCase);
            if (string.IsNullOrWhiteSpace(decl)) return d;
            var frag = Parse("CREATE PROCEDURE __p " + decl + " AS RETURN");
            var cp = ((TSqlScript)frag).Batches[0].Statements[0] as CreateProcedureStatement;
            foreach (var p in cp.Parameters) d[p.VariableName.Value] = TypeOf(p.DataType);
            return d;
        }

        public TSqlFragment Parse(string sql)
        {
            lock (ParseCache) if (ParseCache.TryGetValue(sql, out var c)) return c;
            var parser = new TSql160Parser(true);
            var frag = parser.Parse(new StringReader(sql), out IList<ParseError> errors);
            if (errors.Count > 0)
            {
                var e = errors[0];
                throw new SqlError(102, e.Message.StartsWith("Incorrect syntax") ? e.Message : "Incorrect syntax: " + e.Message + " (line " + e.Line + ")", 15);
            }
            lock (ParseCache) { if (ParseCache.Count > 2000) ParseCache.Clear(); ParseCache[sql] = frag; }
            return frag;
        }

        // ------------------------------------------------------------------ transactions

        public void BeginTransaction(TdsConnection.Output o)
        {
            if (TranCount == 0)
            {
                _tranId = System.Threading.Interlocked.Increment(ref _nextTran);
                o?.TranBegin(_tranId);
            }
            TranCount++;
        }

        public void CommitTransaction(TdsConnection.Output o)
        {
            if (TranCount == 0) throw new SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            TranCount--;
            if (TranCount == 0) { EndWrite("COMMIT"); o?.TranEnd(_tranId, true); }
        }

        public void RollbackTransaction(TdsConnection.Output o)
        {
            if (TranCount == 0) throw new SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            TranCount = 0;
            EndWrite("ROLLBACK");
            o?.TranEnd(_tranId, false);
        }

        bool _writing;

        /// <summary>
        /// Before a statement that writes: an open transaction takes SQLite's write lock at its first write, as
        /// SQL Server locks what a transaction writes and not what it has only read.
        /// </summary>
        public void Write()
        {
            // SQLite's BEGIN IMMEDIATE takes one write lock for the whole database file, so no
            // other session can write while it is held, even to other tables. SQL Server locks
            // rows, pages or tables, so writers of different rows can run side by side.
            if (TranCount > 0 && !_writing) { Exec("BEGIN IMMEDIATE"); _writing = true; }
        }

        void EndWrite(string how)
        {
            if (!_writing) return;
            _writing = false;
            Exec(how);
        }

        // ------------------------------------------------------------------ SQLite access

        public int Exec(string sql, IEnumerable<string> vars = null, Frame f = null)
        {
            using var c = Command(sql, vars, f);
            try { return c.ExecuteNonQuery(); }
            catch (SqliteException e) { throw Map(e, sql); }
        }

        static readonly bool Trace = Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") == "1";

        SqliteCommand Command(string sql, IEnumerable<string> vars, Frame f)
        {
            if (Trace) Console.WriteLine("[sqlite] " + (sql.Length > 400 ? sql.Substring(0, 400) + "..." : sql));
            var c = Conn.CreateCommand();
            c.CommandText = sql;
            if (vars != null)
                foreach (var v in vars)
                {
                    if (f == null || !f.Vars.TryGetValue(v, out var val))
                        throw new SqlError(137, "Must declare the scalar variable \"" + v + "\".", 15);
                    c.Parameters.AddWithValue(Translator.ParamName(v), val.Value ?? DBNull.Value);
                }
            return c;
        }

        public static SqlError Map(SqliteException e, string sql)
        {
            string m = e.Message;
            int i = m.IndexOf("'", StringComparison.Ordinal);
            string detail = m.Contains(": ") ? m.Substring(m.LastIndexOf(": ", StringComparison.Ordinal) + 2).Trim().TrimEnd('.', '\'') : m;
            if (m.Contains("no such table")) return new SqlError(208, "Invalid object name '" + detail + "'.");
            var nc = System.Text.RegularExpressions.Regex.Match(m, "has no column named (\\S+)");
            if (nc.Success) return new SqlError(207, "Invalid column name '" + nc.Groups[1].Value.TrimEnd('\'', '.') + "'.");
            if (m.Contains("no such column"))
            {
                // SQLite names a double-quoted name it did not find with a hint: SQL Server names it bare
                string col = detail.Split(new[] { " - " }, 2, StringSplitOptions.None)[0];
                return new SqlError(207, "Invalid column name '" + col.Substring(col.LastIndexOf('.') + 1).Trim('"') + "'.");
            }
            // The message here names neither the constraint nor the table, and it joins the two
            // kinds. SQL Server's 2627 text says whether a PRIMARY KEY or a UNIQUE KEY constraint
            // failed and gives the constraint's and the object's names with the duplicate key
            // value.
            if (m.Contains("UNIQUE constraint failed")) return new SqlError(2627, "Violation of PRIMARY KEY or UNIQUE KEY constraint. Cannot insert duplicate key (" + detail + ").", 14);
            if (m.Contains("NOT NULL constraint failed")) return new SqlError(515, "Cannot insert the value NULL into column '" + detail + "'; column does not allow nulls. INSERT fails.");
            if (m.Contains("already exists"))
            {
                var am = System.Text.RegularExpressions.Regex.Match(m, "(?:table|index|view) \"?([^\"]+?)\"? already exists");
                return new SqlError(2714, "There is already an object named '" + (am.Success ? am.Groups[1].Value : detail) + "' in the database.");
            }
            if (m.Contains("duplicate column name")) return new SqlError(2705, "Column names in each table must be unique. Column name '" + detail + "' is specified more than once.");
            if (System.Text.RegularExpressions.Regex.IsMatch(m, @"has \d+ columns but \d+ values were supplied")) return new SqlError(213, "Column name or number of supplied values does not match table definition.");
            var vc = System.Text.RegularExpressions.Regex.Match(m, @"(\d+) values for (\d+) columns");
            if (vc.Success && sql.IndexOf("VALUES", StringComparison.OrdinalIgnoreCase) < 0)
                return int.Parse(vc.Groups[1].Value) < int.Parse(vc.Groups[2].Value)
                    ? new SqlError(120, "The select list for the INSERT statement contains fewer items than the insert list. The number of SELECT values must match the number of INSERT columns.", 15)
                    : new SqlError(121, "The select list for the INSERT statement contains more items than the insert list. The number of SELECT values must match the number of INSERT columns.", 15);
            if (vc.Success)
                return int.Parse(vc.Groups[1].Value) < int.Parse(vc.Groups[2].Value)
                    ? new SqlError(109, "There are more columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.", 15)
                    : new SqlError(110, "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.", 15);
            if (m.Contains("ambiguous column name")) return new SqlError(209, "Ambiguous column name '" + detail.Substring(detail.LastIndexOf('.') + 1) + "'.");
            if (m.Contains("do not have the same number of result columns")) return new SqlError(205, "All queries combined using a UNION, INTERSECT or EXCEPT operator must have an equal number of expressions in their target lists.");
            if (System.Text.RegularExpressions.Regex.IsMatch(m, @"sub-select returns \d+ columns - expected 1")) return new SqlError(116, "Only one expression can be specified in the select list when the subquery is not introduced with EXISTS.");
            if (m.Contains("no such function")) return new SqlError(195, "'" + detail + "' is not a recognized built-in function name.", 15);
            if (m.Contains("syntax error")) return new SqlError(102, "Incorrect syntax (" + m + ") in: " + sql, 15);
            // A busy SQLite database becomes 1222 here. SQL Server's default LOCK_TIMEOUT of -1
            // waits for a lock without end, so it gives 1222 only once a timeout has been set.
            if (m.Contains("database is locked") || m.Contains("busy")) return new SqlError(1222, "Lock request time out period exceeded.");
            if (e.InnerException is SqlError se) return se;
            return new SqlError(50000, m + (Trace ? " in: " + sql : ""));
        }

        ResultSet Query(string sql, IEnumerable<string> vars, Frame f, List<SqlType> hints = null)
        {
            using var c = Command(sql, vars, f);
            try
            {
                using var r = c.ExecuteReader();
                return Read(r, hints, sql);
            }
            catch (SqliteException e) { throw Map(e, sql); }
            catch (Exception e) when (e.InnerException is SqlError se) { throw se; }
        }

        /// <summary>A sized column's type in full: its table's declared type, else a string or binary one of any length.</summary>
        string SizedDeclType(SqliteDataReader r, int i, string dt, ref System.Data.DataTable schema) =>
            FullDeclType(r, i, ref schema) ?? (dt.EndsWith("char", StringComparison.OrdinalIgnoreCase) || dt.EndsWith("binary", StringComparison.OrdinalIgnoreCase) ? dt + "(-1)" : dt);

        /// <summary>The declared type with its (precision, scale), which the reader's type name leaves out.</summary>
        string FullDeclType(SqliteDataReader r, int i, ref System.Data.DataTable schema)
        {
            try
            {
                // the reader's schema, read once for all its columns
                schema ??= r.GetSchemaTable();
                var row = schema.Rows[i];
                string table = row["BaseTableName"] as string, col = row["BaseColumnName"] as string;
                if (string.IsNullOrEmpty(table) || string.IsNullOrEmpty(col)) return null;
                return Catalog.DeclaredType(table, col);
            }
            catch { return null; }
        }

        static readonly HashSet<string> SizedTypes = new HashSet<string>(StringComparer.OrdinalIgnoreCase) { "decimal", "numeric", "char", "varchar", "nchar", "nvarchar", "binary", "varbinary" };

        ResultSet Read(SqliteDataReader r, List<SqlType> hints, string sql)
        {
            var rs = new ResultSet();
            int n = r.FieldCount;
            var decl = new SqlType[n];
            System.Data.DataTable schema = null;
            // the sized columns' full types, worked out once for the query's text (the reader's schema costs a query a column)
            var known = Catalog.SizedColumns(sql);
            var sized = known?.Length == n ? known : new string[n];
            for (int i = 0; i < n; i++)
            {
                string dt = null;
                try { dt = r.GetDataTypeName(i); } catch { }
                if (dt != null && SizedTypes.Contains(dt)) dt = sized[i] ??= SizedDeclType(r, i, dt, ref schema);
                var h = hints != null && i < hints.Count ? hints[i] : null;
                // a soft hint (an expression's type) leaves the type to the values, and stands when there are none
                decl[i] = h == null ? DeclType(dt) : h.Soft ? null : h;
                rs.Columns.Add(new Column { Name = r.GetName(i), Type = h });
            }
            if (sized != known) Catalog.KeepSizedColumns(sql, sized);
            var raw = new List<object[]>();
            while (r.Read())
            {
                var row = new object[n];
                for (int i = 0; i < n; i++) row[i] = r.IsDBNull(i) ? null : r.GetValue(i);
                raw.Add(row);
            }
            for (int i = 0; i < n; i++) rs.Columns[i].Type = Fit(decl[i], raw, i) ?? Settle(rs.Columns[i].Type, Infer(raw, i), raw, i) ?? new SqlType(SqlKind.Int);
            if (Trace) Console.WriteLine("[types] " + string.Join(", ", rs.Columns.Select(c => c.Name + " " + c.Type)));
            foreach (var row in raw)
            {
                var o = new object[n];
                for (int i = 0; i < n; i++) o[i] = Values.FromDb(rs.Columns[i].Type, row[i]);
                rs.Rows.Add(o);
            }
            return rs;
        }

        static SqlType DeclType(string dt)
        {
            if (string.IsNullOrEmpty(dt)) return null;
            switch (dt.ToUpperInvariant())
            {
                case "INTEGER": case "REAL": case "TEXT": case "BLOB": case "NUM": case "INT": case "NUMERIC": return null;
            }
            return SqlType.FromName(dt);
        }

        /// <summary>An integer type too small for a value goes out as bigint (SQL Server's column would be bigint or decimal).</summary>
        static SqlType Fit(SqlType t, List<object[]> rows, int i)
        {
            if (t == null || (t.Kind != SqlKind.Int && t.Kind != SqlKind.SmallInt && t.Kind != SqlKind.TinyInt)) return t;
            foreach (var row in rows)
                if (row[i] is long l && (l > int.MaxValue || l < int.MinValue)) return new SqlType(SqlKind.BigInt);
            return t;
        }

        /// <summary>An expression's type against the one its values show: the expression's where they fit it.</summary>
        static SqlType Settle(SqlType soft, SqlType seen, List<object[]> rows, int i)
        {
            if (soft == null || seen == null) return seen ?? soft;
            bool number = Array.IndexOf(Precedence, soft.Kind) > 0;   // not datetime
            switch (seen.Kind)
            {
                case SqlKind.Int: case SqlKind.BigInt: return number ? Fit(Higher(soft, seen), rows, i) : seen;
                case SqlKind.Float: return number && soft.Kind != SqlKind.Int && soft.Kind != SqlKind.BigInt && soft.Kind != SqlKind.SmallInt && soft.Kind != SqlKind.TinyInt && soft.Kind != SqlKind.Bit ? soft : seen;
                case SqlKind.NVarChar: return seen;
                case SqlKind.DateTime: return soft.Kind == SqlKind.NVarChar ? new SqlType(SqlKind.NVarChar, -1) : seen;
            }
            return seen;
        }

        static SqlType Infer(List<object[]> rows, int i)
        {
            bool any = false, allInt = true, allNum = true, allDate = true, big = false, allGuid = true, bin = false;
            foreach (var row in rows)
            {
                var v = row[i];
                if (v == null) continue;
                any = true;
                if (v is long l) { if (l > int.MaxValue || l < int.MinValue) big = true; allDate = false; allGuid = false; }
                else if (v is double) { allInt = false; allDate = false; allGuid = false; }
                else if (v is string s) { allInt = false; allNum = false; if (!Values.LooksLikeDate(s)) allDate = false; if (!(s.Length == 36 && Guid.TryParse(s, out _))) allGuid = false; }
                else if (v is byte[]) { bin = true; allInt = allNum = allDate = allGuid = false; }
            }
            if (!any) return null;
            if (bin) return new SqlType(SqlKind.VarBinary, -1);
            if (allInt) return new SqlType(big ? SqlKind.BigInt : SqlKind.Int);
            if (allNum) return new SqlType(SqlKind.Float);
            if (allDate) return new SqlType(SqlKind.DateTime);
            if (allGuid) return new SqlType(SqlKind.Guid);
            return new SqlType(SqlKind.NVarChar, -1);
        }

        // ------------------------------------------------------------------ statements

        string _gotoLabel;

        Flow RunList(IEnumerable<TSqlStatement> list, Frame f)
        {
            var l = list as IList<TSqlStatement> ?? list.ToList();
            for (int i = 0; i < l.Count; i++)
            {
                var fl = Run(l[i], f);
                if (fl == Flow.Goto)
                {
                    // GOTO: resume after the label when it stands in this list, else look further out
                    int at = -1;
                    for (int k = 0; k < l.Count; k++)
                        if (l[k] is LabelStatement ls && ls.Value.TrimEnd(':').Equals(_gotoLabel, StringComparison.OrdinalIgnoreCase)) { at = k; break; }
                    if (at < 0) return fl;
                    i = at;
                    continue;
                }
                if (fl != Flow.Next) return fl;
            }
            return Flow.Next;
        }

        Flow Run(TSqlStatement st, Frame f)
        {
            // a statement that may change a table's columns (any but these) forgets the columns read before it
            if (!(st is SelectStatement { Into: null } || st is InsertStatement || st is UpdateStatement || st is DeleteStatement || st is IfStatement
                  || st is BeginEndBlockStatement || st is DeclareVariableStatement || st is SetVariableStatement || st is PredicateSetStatement))
                Catalog?.ForgetColumnTypes();
            switch (st)
            {
                case BeginEndBlockStatement b: return RunList(b.StatementList.Statements, f);
                case IfStatement i:
                    if (Truth(i.Predicate, f)) return Run(i.ThenStatement, f);
                    return i.ElseStatement != null ? Run(i.ElseStatement, f) : Flow.Next;
                case WhileStatement w:
                    {
                        int guard = 0;
                        while (Truth(w.Predicate, f))
                        {
                            // The guard stops a loop after ten million passes with error 50000.
                            // SQL Server sets no limit on WHILE iterations.
                            if (++guard > 10_000_000) throw new SqlError(50000, "WHILE loop ran too long.");
                            var fl = Run(w.Statement, f);
                            if (fl == Flow.Break) break;
                            if (fl == Flow.Return || fl == Flow.Goto) return fl;
                        }
                        return Flow.Next;
                    }
                case BreakStatement _: return Flow.Break;
                case ContinueStatement _: return Flow.Continue;
                case ReturnStatement r when f.IsFunction:
                    f.Result = r.Expression != null ? Eval(r.Expression, f) : null;
                    return Flow.Return;
                case ReturnStatement r:
                    if (r.Expression != null) f.ReturnValue = Convert.ToInt32(Values.ToType(new SqlType(SqlKind.Int), Eval(r.Expression, f)) ?? 0L);
                    return Flow.Return;
                case DeclareVariableStatement d:
                    foreach (var dv in d.Declarations)
                    {
                        if (dv.DataType is SqlDataTypeReference sd && sd.SqlDataTypeOption == SqlDataTypeOption.Cursor) { f.Cursors[dv.VariableName.Value] = new Cursor(); continue; }
                        f.Declare(dv.VariableName.Value, TypeOf(dv.DataType), dv.Value != null ? Eval(dv.Value, f) : null);
                    }
                    return Flow.Next;
                case DeclareTableVariableStatement dt: DeclareTableVariable(dt, f); return Flow.Next;
                case SetVariableStatement sv: SetVariable(sv, f); return Flow.Next;
                case PredicateSetStatement ps:
                    if ((ps.Options & SetOptions.NoCount) != 0) NoCount = ps.IsOn;
                    if ((ps.Options & SetOptions.FmtOnly) != 0) FmtOnly = ps.IsOn;
                    return Flow.Next;
                // These SET statements are accepted and change nothing here. In SQL Server, SET
                // ROWCOUNT stops a statement after that many rows, the isolation level governs the
                // locks reads take, and an explicit value for an identity column is refused unless
                // IDENTITY_INSERT is on for its table.
                case SetIdentityInsertStatement _: case SetTransactionIsolationLevelStatement _: case SetRowCountStatement _:
                case SetCommandStatement _: case SetOnOffStatement _:
                    return Flow.Next;
                case PrintStatement p: _out.Info(Values.ToText(Eval(p.Expression, f)) ?? ""); return Flow.Next;
                case RaiseErrorStatement re:
                    {
                        string msg = Values.ToText(Eval(re.FirstParameter, f)) ?? "";
                        var args = re.OptionalParameters.Select(a => Eval(a, f)).ToList();
                        msg = FormatMessage(msg, args);
                        int sev = Convert.ToInt32(Values.ToType(new SqlType(SqlKind.Int), Eval(re.SecondParameter, f)) ?? 16L);
                        if (sev <= 10) { _out.Info(msg); return Flow.Next; }
                        // The error always goes out as number 50000 with a severity of at most 18,
                        // and the state and the WITH options (LOG, NOWAIT, SETERROR) are not read.
                        // SQL Server raises a numeric first argument as that message id from
                        // sys.messages, keeps severities up to 25 (above 18 only WITH LOG) and
                        // reports the state.
                        throw new SqlError(50000, msg, (byte)Math.Min(sev, 18));
                    }
                case ThrowStatement th:
                    // A bare THROW sends the number of the last error this session saw, with the
                    // fixed text "Rethrown error.". SQL Server's bare THROW raises the caught
                    // error again with its own message, severity and state, and it is refused
                    // outside a CATCH block.
                    if (th.Message == null) throw new SqlError(_error, "Rethrown error.");
                    throw new SqlError(Convert.ToInt32(Eval(th.ErrorNumber, f)), Values.ToText(Eval(th.Message, f)));
                case TryCatchStatement tc:
                    try { return RunList(tc.TryStatements.Statements, f); }
                    catch (SqlError e) { _error = e.Number; _lastError = e; return RunList(tc.CatchStatements.Statements, f); }
                case BeginTransactionStatement _: BeginTransaction(_out); return Flow.Next;
                case CommitTransactionStatement _: CommitTransaction(_out); return Flow.Next;
                case RollbackTransactionStatement _: RollbackTransaction(_out); return Flow.Next;
                // SAVE TRANSACTION records no savepoint here, and a named ROLLBACK TRANSACTION
                // still undoes the whole transaction and sets the count to 0. In SQL Server a
                // rollback to a savepoint undoes only the work done since that savepoint and
                // leaves the transaction open with its count unchanged.
                case SaveTransactionStatement _: return Flow.Next;
                case UseStatement u:
                    {
                        string old = Database;
                        UseDatabase(u.DatabaseName.Value);
                        _out.DatabaseChanged(old, Database);
                        return Flow.Next;
                    }
                case SelectStatement s: if (s.Into != null) Write(); Select(s, f); return Flow.Next;
                case InsertStatement ins: Write(); Insert(ins, f); return Flow.Next;
                case InsertBulkStatement ib:
                    _bulkTable = ib.To.BaseIdentifier.Value;
                    if (Catalog.ObjectId(_bulkTable, null) == null && !_bulkTable.StartsWith("#")) throw new SqlError(208, "Invalid object name '" + _bulkTable + "'.");
                    return Flow.Next;
                case UpdateStatement _: case DeleteStatement _: Write(); Dml(st, f); return Flow.Next;
                case ExecuteStatement ex: Execute(ex, f); return Flow.Next;
                case DeclareCursorStatement dc:
                    // A cursor lives in the frame that declares it, so a cursor declared in a
                    // procedure is not seen by its caller, and a second DECLARE of the same name
                    // replaces the first. SQL Server makes cursors GLOBAL by default (the
                    // CURSOR_DEFAULT database option) and refuses a name already in use with error
                    // 16915.
                    f.Cursors[dc.Name.Value] = new Cursor { Statement = dc.CursorDefinition.Select };
                    return Flow.Next;
                case OpenCursorStatement oc:
                    {
                        var cur = FindCursor(oc.Cursor, f);
                        var tr = new Translator(this, f);
                        string sql = tr.Translate(cur.Statement.QueryExpression);
                        // OPEN reads every row at once, so FETCH never sees changes made to the
                        // tables afterwards. SQL Server's default cursor, one not declared STATIC
                        // or INSENSITIVE, can see changes made after it was opened.
                        cur.Rows = Query(sql, tr.Variables, f).Rows.Select(r => r.Select(Values.ToDb).ToArray()).ToList();
                        cur.Pos = -1;
                        return Flow.Next;
                    }
                case FetchCursorStatement fc:
                    {
                        var cur = FindCursor(fc.Cursor, f);
                        if (cur.Rows == null) throw new SqlError(16917, "Cursor is not open.");
                        var kind = fc.FetchType?.Orientation ?? FetchOrientation.Next;
                        if (kind == FetchOrientation.First) cur.Pos = 0;
                        else if (kind == FetchOrientation.Last) cur.Pos = cur.Rows.Count - 1;
                        else if (kind == FetchOrientation.Prior) cur.Pos--;
                        else cur.Pos++;
                        if (cur.Pos >= 0 && cur.Pos < cur.Rows.Count)
                        {
                            _fetchStatus = 0;
                            var row = cur.Rows[cur.Pos];
                            for (int i = 0; i < fc.IntoVariables.Count && i < row.Length; i++) f.Set(fc.IntoVariables[i].Name, row[i]);
                        }
                        else { _fetchStatus = -1; cur.Pos = Math.Max(-1, Math.Min(cur.Pos, cur.Rows.Count)); }
                        return Flow.Next;
                    }
                // CLOSE on a cursor that is not open passes silently here. SQL Server raises error
                // 16917 for it.
                case CloseCursorStatement cc: FindCursor(cc.Cursor, f).Rows = null; return Flow.Next;
                case DeallocateCursorStatement dc2: f.Cursors.Remove(dc2.Cursor.Name.Value); return Flow.Next;
                case GoToStatement gt: _gotoLabel = gt.LabelName.Value.TrimEnd(':'); return Flow.Goto;
                case DbccStatement dbcc when dbcc.Command.ToString().Equals("UserOptions", StringComparison.OrdinalIgnoreCase):
                    {
                        var rs = new ResultSet();
                        rs.Columns.Add(new Column { Name = "Set Option", Type = new SqlType(SqlKind.NVarChar, 128) });
                        rs.Columns.Add(new Column { Name = "Value", Type = new SqlType(SqlKind.NVarChar, 128) });
                        foreach (var (k, v) in new[] { ("textsize", "2147483647"), ("language", "us_english"), ("dateformat", "mdy"), ("datefirst", "7"),
                                                       ("lock_timeout", "-1"), ("quoted_identifier", "SET"), ("arithabort", "SET"), ("ansi_null_dflt_on", "SET"),
                                                       ("ansi_warnings", "SET"), ("ansi_padding", "SET"), ("ansi_nulls", "SET"), ("concat_null_yields_null", "SET"),
                                                       ("isolation level", "read committed") })
                            rs.Rows.Add(new object[] { k, v });
                        // The options listed are fixed and do not follow SET statements. SQL
                        // Server's DBCC USEROPTIONS reports the session's current settings.
                        if (_capture != null) _capture.Add(rs); else _out.Result(rs);
                        return Flow.Next;
                    }
                // WAITFOR returns at once here. SQL Server waits for the delay or until the time
                // the statement names.
                case LabelStatement _: case WaitForStatement _: case CheckpointStatement _: case DbccStatement _:
                    return Flow.Next;
                // Service Broker: a dialog gets its handle; no broker runs here, so no timer fires and no queue is read
                case BeginDialogStatement bd: f.Set(bd.Handle.Name, Guid.NewGuid().ToString("D").ToUpperInvariant()); return Flow.Next;
                case BeginConversationTimerStatement _: case EndConversationStatement _: return Flow.Next;
            }
            Write();
            Ddl(st, f);
            return Flow.Next;
        }

        SqlError _lastError;
        public SqlError LastError => _lastError;

        static string FormatMessage(string msg, List<object> args)
        {
            int k = 0;
            // Each argument's text replaces one format specification, and any width or precision
            // is ignored. SQL Server applies them, so '%5d' pads the number to five characters.
            return System.Text.RegularExpressions.Regex.Replace(msg, @"%[-+ #0]*\d*(\.\d+)?[dsiuxXo]", m => k < args.Count ? Values.ToText(args[k++]) ?? "(null)" : m.Value);
        }

        Cursor FindCursor(CursorId id, Frame f)
        {
            string n = id.Name.Value;
            if (f.Cursors.TryGetValue(n, out var c)) return c;
            throw new SqlError(16916, "A cursor with the name '" + n + "' does not exist.");
        }

        public static SqlType TypeOf(DataTypeReference d) => SqlType.FromName(Translator.TypeText(d)) ?? new SqlType(SqlKind.NVarChar, -1);

        // ---- expressions

        public object Eval(ScalarExpression e, Frame f)
        {
            switch (e)
            {
                case null: return null;
                case NullLiteral _: return null;
                case StringLiteral s: return s.Value;
                case IntegerLiteral i: return long.TryParse(i.Value, out long l) ? l : (object)double.Parse(i.Value, System.Globalization.CultureInfo.InvariantCulture);
                case VariableReference v:
                    if (!f.Vars.TryGetValue(v.Name, out var var)) throw new SqlError(137, "Must declare the scalar variable \"" + v.Name + "\".", 15);
                    return var.Value;
            }
            var tr = new Translator(this, f);
            string sql = "SELECT " + tr.Translate(e);
            using var c = Command(sql, tr.Variables, f);
            try { var r = c.ExecuteScalar(); return r is DBNull ? null : r; }
            catch (SqliteException ex) { throw Map(ex, sql); }
            catch (Exception ex) when (ex.InnerException is SqlError se) { throw se; }
        }

        bool Truth(BooleanExpression b, Frame f)
        {
            var tr = new Translator(this, f);
            string sql = "SELECT CASE WHEN " + tr.Translate(b) + " THEN 1 ELSE 0 END";
            using var c = Command(sql, tr.Variables, f);
            try { return Convert.ToInt64(c.ExecuteScalar()) == 1; }
            catch (SqliteException ex) { throw Map(ex, sql); }
            catch (Exception ex) when (ex.InnerException is SqlError se) { throw se; }
        }

        void SetVariable(SetVariableStatement sv, Frame f)
        {
            if (sv.CursorDefinition != null) { f.Cursors[sv.Variable.Name] = new Cursor { Statement = sv.CursorDefinition.Select }; return; }
            object v = Eval(sv.Expression, f);
            if (sv.AssignmentKind != AssignmentKind.Equals)
            {
                object cur = f.Get(sv.Variable.Name);
                var tr = new Translator(this, f);
                string op = sv.AssignmentKind == AssignmentKind.AddEquals ? "tsql_add" : sv.AssignmentKind == AssignmentKind.SubtractEquals ? "tsql_sub" : null;
                using var c = Conn.CreateCommand();
                c.CommandText = op != null ? "SELECT " + op + "(@a, @b)" : sv.AssignmentKind == AssignmentKind.MultiplyEquals ? "SELECT @a * @b" : "SELECT @a / @b";
                c.Parameters.AddWithValue("@a", cur ?? DBNull.Value); c.Parameters.AddWithValue("@b", v ?? DBNull.Value);
                v = c.ExecuteScalar(); if (v is DBNull) v = null;
            }
            f.Set(sv.Variable.Name, v);
        }

        public string GlobalVariable(string name)
        {
            switch (name.ToUpperInvariant())
            {
                // _rowCount changes only on queries and row counts, so PRINT, USE, SET options and
                // BEGIN or COMMIT TRANSACTION leave @@ROWCOUNT as it was. SQL Server sets it to 0
                // after those statements.
                case "@@ROWCOUNT": return _rowCount.ToString();
                case "@@IDENTITY": return _identity?.ToString() ?? "NULL";
                // _error changes only when an error is raised, so @@ERROR keeps the last error's
                // number through later statements that succeed. SQL Server sets @@ERROR to 0 after
                // each statement that runs without error.
                case "@@ERROR": return _error.ToString();
                case "@@FETCH_STATUS": return _fetchStatus.ToString();
                case "@@TRANCOUNT": return TranCount.ToString();
                // Every session reports the same @@SPID here. SQL Server gives each session its
                // own id.
                case "@@SPID": return "51";
                case "@@SERVERNAME": return "'" + Server.Name + "'";
                case "@@VERSION": return "'Microsoft SQL Server stand-in 15.0 on SQLite'";
                case "@@LANGUAGE": return "'us_english'";
                case "@@DATEFIRST": return "7";
                case "@@MAX_PRECISION": return "38";
            }
            // An @@ name not listed reads as NULL here. SQL Server refuses such a name as an
            // undeclared variable (error 137).
            return "NULL";
        }

        public string Identity(string table) => _identity?.ToString() ?? "NULL";

        public string ServerProperty(string p)
        {
            switch ((p ?? "").ToLowerInvariant())
            {
                case "productversion": return "15.0.2000.5";
                case "edition": return "Express Edition (64-bit)";
                case "servername": case "machinename": return Server.Name;
                case "productlevel": return "RTM";
                case "engineedition": return "4";
            }
            return null;
        }

        // ---- SELECT / INSERT / UPDATE / DELETE

        /// <summary>SUM/MIN/MAX/AVG of a table column (or ISNULL of one) has the column's type, as in SQL Server.</summary>
        SqlType AggregateType(ScalarExpression e, QuerySpecification qs)
        {
            while (e is ParenthesisExpression p) e = p.Expression;
            if (!(e is FunctionCall fc) || fc.Parameters.Count == 0) return null;
            string fn = fc.FunctionName.Value.ToUpperInvariant();
            if (fn == "ISNULL" || fn == "COALESCE") return AggregateType(fc.Parameters[0], qs);
            if (fn != "SUM" && fn != "MIN" && fn != "MAX" && fn != "AVG") return null;
            if (!(fc.Parameters[0] is ColumnReferenceExpression cr) || cr.MultiPartIdentifier == null || qs.FromClause == null) return null;
            var ids = cr.MultiPartIdentifier.Identifiers;
            string col = ids[ids.Count - 1].Value, qual = ids.Count > 1 ? ids[ids.Count - 2].Value : null;
            var tables = new List<NamedTableReference>();
            void Walk(TableReference t)
            {
                if (t is NamedTableReference n) tables.Add(n);
                else if (t is JoinTableReference j) { Walk(j.FirstTableReference); Walk(j.SecondTableReference); }
                else if (t is JoinParenthesisTableReference jp) Walk(jp.Join);
            }
            foreach (var t in qs.FromClause.TableReferences) Walk(t);
            var cand = qual == null ? tables : tables.Where(n => (n.Alias?.Value ?? n.SchemaObject.BaseIdentifier.Value).Equals(qual, StringComparison.OrdinalIgnoreCase)).ToList();
            foreach (var n in cand)
            {
                if (n.SchemaObject.SchemaIdentifier?.Value?.Equals("sys", StringComparison.OrdinalIgnoreCase) == true) continue;
                Dictionary<string, SqlType> types;
                try { types = Catalog.ColumnTypes(n.SchemaObject.BaseIdentifier.Value); } catch { continue; }
                if (!types.TryGetValue(col, out var t)) continue;
                if (fn == "SUM" || fn == "AVG")
                {
                    if (t.Kind == SqlKind.Decimal) return new SqlType(SqlKind.Decimal) { Precision = 38, Scale = fn == "AVG" ? Math.Max(t.Scale, (byte)6) : t.Scale };
                    if (t.Kind == SqlKind.SmallInt || t.Kind == SqlKind.TinyInt) return new SqlType(SqlKind.Int);
                    if (t.Kind == SqlKind.Real) return new SqlType(SqlKind.Float);
                    if (t.Kind == SqlKind.Bit || t.Kind == SqlKind.NVarChar || t.Kind == SqlKind.DateTime || t.Kind == SqlKind.Guid || t.Kind == SqlKind.VarBinary) return null;
                    if (t.Kind == SqlKind.Int && fn == "SUM") return null;   // int, or bigint when it outgrows int: read from the values
                }
                return t;
            }
            return null;
        }

        static readonly HashSet<string> StringFunctions = new HashSet<string>(StringComparer.OrdinalIgnoreCase) { "SUBSTRING", "LEFT", "RIGHT", "REPLACE", "LTRIM", "RTRIM", "UPPER", "LOWER", "STUFF", "REPLICATE" };

        /// <summary>The type a CAST/CONVERT or a string function gives, or a CASE whose branches all give one type; else null.</summary>
        SqlType CastHint(ScalarExpression e, QuerySpecification qs)
        {
            while (e is ParenthesisExpression p) e = p.Expression;
            if (e is ColumnReferenceExpression) return ColumnHint(e, qs);
            if (e is CastCall cc) return SqlType.FromName(Translator.CastTypeText(cc.DataType));
            if (e is ConvertCall cv) return SqlType.FromName(Translator.CastTypeText(cv.DataType));
            if (e is FunctionCall fc && StringFunctions.Contains(fc.FunctionName.Value)) return new SqlType(SqlKind.NVarChar, -1);
            IEnumerable<ScalarExpression> branches = null; ScalarExpression other = null;
            if (e is SearchedCaseExpression sc) { branches = sc.WhenClauses.Select(w => w.ThenExpression); other = sc.ElseExpression; }
            else if (e is SimpleCaseExpression si) { branches = si.WhenClauses.Select(w => w.ThenExpression); other = si.ElseExpression; }
            if (branches == null) return null;
            SqlType t = null;
            foreach (var b in other == null ? branches : branches.Concat(new[] { other }))
            {
                var bt = CastHint(b, qs);
                if (bt == null || (t != null && bt.Kind != t.Kind)) return null;
                t = t ?? bt;
            }
            return t;
        }

        /// <summary>The declared type of the table column a column reference names; null when it is not a table's.</summary>
        SqlType ColumnHint(ScalarExpression e, QuerySpecification qs)
        {
            if (!(e is ColumnReferenceExpression cr) || cr.MultiPartIdentifier == null || qs?.FromClause == null) return null;
            var ids = cr.MultiPartIdentifier.Identifiers;
            string col = ids[ids.Count - 1].Value, qual = ids.Count > 1 ? ids[ids.Count - 2].Value : null;
            var tables = new List<NamedTableReference>();
            void Walk(TableReference t)
            {
                if (t is NamedTableReference n) tables.Add(n);
                else if (t is JoinTableReference j) { Walk(j.FirstTableReference); Walk(j.SecondTableReference); }
                else if (t is JoinParenthesisTableReference jp) Walk(jp.Join);
            }
            foreach (var t in qs.FromClause.TableReferences) Walk(t);
            var cand = qual == null ? tables : tables.Where(n => (n.Alias?.Value ?? n.SchemaObject.BaseIdentifier.Value).Equals(qual, StringComparison.OrdinalIgnoreCase)).ToList();
            foreach (var n in cand)
            {
                Dictionary<string, SqlType> types;
                try { types = Catalog.ColumnTypes(n.SchemaObject.BaseIdentifier.Value); } catch { continue; }
                if (types.TryGetValue(col, out var t)) return t;
            }
            return null;
        }

        /// <summary>The derived table of the FROM clause (alone or in its joins) that the alias names.</summary>
        static QueryDerivedTable DerivedByAlias(QuerySpecification qs, string alias)
        {
            QueryDerivedTable Walk(TableReference t) =>
                t is QueryDerivedTable d && d.Alias != null && d.Alias.Value.Equals(alias, StringComparison.OrdinalIgnoreCase) ? d
                : t is JoinTableReference j ? Walk(j.FirstTableReference) ?? Walk(j.SecondTableReference)
                : t is JoinParenthesisTableReference jp ? Walk(jp.Join) : null;
            return qs.FromClause.TableReferences.Select(Walk).FirstOrDefault(d => d != null);
        }

        /// <summary>The derived table of the FROM clause that a column reference names (by its qualifier, or the only table), with the reference's parts; null when none.</summary>
        static QueryDerivedTable DerivedNamedBy(ScalarExpression e, QuerySpecification qs, out IList<Identifier> ids)
        {
            ids = null;
            if (!(e is ColumnReferenceExpression cr) || cr.MultiPartIdentifier == null || qs?.FromClause == null) return null;
            ids = cr.MultiPartIdentifier.Identifiers;
            return ids.Count > 1 ? DerivedByAlias(qs, ids[ids.Count - 2].Value)
                 : qs.FromClause.TableReferences.Count == 1 ? qs.FromClause.TableReferences[0] as QueryDerivedTable : null;
        }

        /// <summary>The type a derived table of the FROM clause (named by the reference's qualifier, or the only table) gives the column; null when none does.</summary>
        SqlType DerivedHint(ScalarExpression e, QuerySpecification qs)
        {
            var dtab = DerivedNamedBy(e, qs, out var ids);
            if (dtab == null) return null;
            var names = dtab.Columns.Count > 0 ? dtab.Columns.Select(c => c.Value).ToList() : Names(dtab.QueryExpression);
            var types = Hints(dtab.QueryExpression, true);
            if (names == null || types == null || names.Count != types.Count) return null;
            int i = names.FindIndex(n => ids[ids.Count - 1].Value.Equals(n, StringComparison.OrdinalIgnoreCase));
            return i < 0 ? null : types[i];
        }

        /// <summary>The type ExprType gives the select item of a derived table (one query of named items) that a column reference of an expression names; null when not known.</summary>
        SqlType DerivedExprType(ScalarExpression e, QuerySpecification qs)
        {
            var dtab = DerivedNamedBy(e, qs, out var ids);
            if (dtab == null || dtab.Columns.Count > 0 || !(dtab.QueryExpression is QuerySpecification inner)) return null;
            var item = inner.SelectElements.OfType<SelectScalarExpression>().FirstOrDefault(se => ids[ids.Count - 1].Value.Equals(
                se.ColumnName?.Value ?? (se.Expression as ColumnReferenceExpression)?.MultiPartIdentifier?.Identifiers.Last().Value, StringComparison.OrdinalIgnoreCase));
            return item == null ? null : ExprType(item.Expression, inner);
        }

        /// <summary>The names of a query's columns (alias.* over a derived table expanded), in order; null where one is not known.</summary>
        static List<string> Names(QueryExpression q)
        {
            while (q is QueryParenthesisExpression || q is BinaryQueryExpression) q = q is QueryParenthesisExpression qp ? qp.QueryExpression : ((BinaryQueryExpression)q).FirstQueryExpression;
            if (!(q is QuerySpecification qs)) return null;
            var l = new List<string>();
            foreach (var el in qs.SelectElements)
            {
                if (el is SelectStarExpression star && star.Qualifier != null && qs.FromClause != null
                    && DerivedByAlias(qs, star.Qualifier.Identifiers[star.Qualifier.Identifiers.Count - 1].Value) is QueryDerivedTable d)
                {
                    var inner = d.Columns.Count > 0 ? d.Columns.Select(c => c.Value).ToList() : Names(d.QueryExpression);
                    if (inner == null) return null;
                    l.AddRange(inner);
                }
                else if (el is SelectScalarExpression se) l.Add(se.ColumnName?.Value ?? (se.Expression as ColumnReferenceExpression)?.MultiPartIdentifier?.Identifiers.Last().Value);
                else return null;
            }
            return l;
        }

        /// <summary>With full, null unless every column's position is known (no star left unexpanded).</summary>
        List<SqlType> Hints(QueryExpression q, bool full = false, bool branch = false)
        {
            while (q is QueryParenthesisExpression qp) q = qp.QueryExpression;
            if (q is BinaryQueryExpression bq)
            {
                // A UNION's column has the highest type of its queries' columns (SQL Server's precedence).
                var a = Hints(bq.FirstQueryExpression, true, true);
                var b = Hints(bq.SecondQueryExpression, true, true);
                if (a == null || b == null || a.Count != b.Count) return branch ? null : Hints(bq.FirstQueryExpression, full);
                return a.Select((t, i) => Higher(t, b[i], true)).ToList();
            }
            if (!(q is QuerySpecification qs)) return null;
            var list = new List<SqlType>();
            foreach (var el in qs.SelectElements)
            {
                SqlType t = null;
                var e = (el as SelectScalarExpression)?.Expression;
                while (e is ParenthesisExpression p) e = p.Expression;
                if (el is SelectStarExpression star && star.Qualifier != null && qs.FromClause != null
                    && DerivedByAlias(qs, star.Qualifier.Identifiers[star.Qualifier.Identifiers.Count - 1].Value) is QueryDerivedTable dtab)
                {
                    // alias.* over a derived table, alone or joined: its columns keep the derived query's types
                    var inner = Hints(dtab.QueryExpression, true);
                    if (inner == null) return full ? null : (list.Count == 0 ? null : list);
                    list.AddRange(inner);
                    continue;
                }
                if (e is SearchedCaseExpression || e is SimpleCaseExpression || (e is FunctionCall sf && StringFunctions.Contains(sf.FunctionName.Value))) t = CastHint(e, qs);
                else if (e is CastCall cc) t = SqlType.FromName(Translator.CastTypeText(cc.DataType));
                else if (e is ConvertCall cv) t = SqlType.FromName(Translator.CastTypeText(cv.DataType));
                else if (e is FunctionCall fc && (fc.FunctionName.Value.Equals("GETDATE", StringComparison.OrdinalIgnoreCase) || fc.FunctionName.Value.Equals("DATEADD", StringComparison.OrdinalIgnoreCase))) t = new SqlType(SqlKind.DateTime);
                else if (e is FunctionCall fc2 && fc2.FunctionName.Value.Equals("NEWID", StringComparison.OrdinalIgnoreCase)) t = new SqlType(SqlKind.Guid);
                else if (e is FunctionCall fc3 && fc3.FunctionName.Value.Equals("SCOPE_IDENTITY", StringComparison.OrdinalIgnoreCase)) t = new SqlType(SqlKind.Decimal) { Precision = 38, Scale = 0 };
                else if (e is GlobalVariableExpression g && g.Name.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase)) t = new SqlType(SqlKind.Decimal) { Precision = 38, Scale = 0 };
                else if (el is SelectStarExpression) return full ? null : (list.Count == 0 ? null : list);
                else if (e is FunctionCall) t = AggregateType(e, qs);
                else if (e is ColumnReferenceExpression) t = DerivedHint(e, qs);
                if (t == null && (branch || !(e is ColumnReferenceExpression))) t = ExprType(e, qs);
                list.Add(t);
            }
            return list;
        }

        static readonly SqlKind[] Precedence = { SqlKind.DateTime, SqlKind.Float, SqlKind.Real, SqlKind.Decimal, SqlKind.Money, SqlKind.BigInt, SqlKind.Int, SqlKind.SmallInt, SqlKind.TinyInt, SqlKind.Bit };

        /// <summary>The type of higher precedence of two; soft when either is soft or unknown (a union's branch: null is unknown).</summary>
        static SqlType Higher(SqlType a, SqlType b, bool union = false)
        {
            if (a == null || b == null)
            {
                var k = a ?? b;
                if (!union || k == null) return null;
                return new SqlType(k.Kind, k.Length) { Precision = k.Precision, Scale = k.Scale, Soft = true };
            }
            bool soft = a.Soft || b.Soft;
            if (a.Kind == SqlKind.NVarChar && b.Kind == SqlKind.NVarChar)
                return new SqlType(SqlKind.NVarChar, a.Length < 0 || b.Length < 0 ? -1 : Math.Max(a.Length, b.Length)) { Soft = soft };
            int ia = Array.IndexOf(Precedence, a.Kind), ib = Array.IndexOf(Precedence, b.Kind);
            if (ia < 0 || ib < 0) return a.Kind == b.Kind ? new SqlType(a.Kind, a.Length) { Soft = soft } : new SqlType(a.Kind == SqlKind.NVarChar ? b.Kind : a.Kind) { Soft = true };
            var t = ia <= ib ? a : b;
            if (t.Kind != SqlKind.Decimal) return new SqlType(t.Kind) { Soft = soft };
            // decimal(p, s): the larger integer part and the larger scale
            int Digits(SqlType x) => x.Kind == SqlKind.Decimal ? x.Precision - x.Scale : x.Kind == SqlKind.BigInt ? 19 : x.Kind == SqlKind.Int ? 10 : 5;
            byte scale = Math.Max(a.Kind == SqlKind.Decimal ? a.Scale : (byte)0, b.Kind == SqlKind.Decimal ? b.Scale : (byte)0);
            return new SqlType(SqlKind.Decimal) { Precision = (byte)Math.Min(38, Math.Max(Digits(a), Digits(b)) + scale), Scale = scale, Soft = soft };
        }

        static readonly HashSet<string> IntFunctions = new HashSet<string>(StringComparer.OrdinalIgnoreCase) { "COUNT", "LEN", "CHARINDEX", "PATINDEX", "DATALENGTH", "DATEDIFF", "DATEPART", "YEAR", "MONTH", "DAY", "DB_ID" };

        /// <summary>
        /// The type SQL Server gives an expression of a select list, from its literals, the declared types of
        /// its columns and its functions; null when it is not known. Numbers come back soft: the values decide.
        /// </summary>
        SqlType ExprType(ScalarExpression e, QuerySpecification qs)
        {
            SqlType Soft(SqlType t) { if (t != null) t.Soft = true; return t; }
            switch (e)
            {
                case ParenthesisExpression p: return ExprType(p.Expression, qs);
                case UnaryExpression u: return ExprType(u.Expression, qs);
                case StringLiteral sl: return new SqlType(SqlKind.NVarChar, Math.Max(1, sl.Value.Length));
                case IntegerLiteral il:
                    return Soft(long.TryParse(il.Value, out long l) && l >= int.MinValue && l <= int.MaxValue ? new SqlType(SqlKind.Int)
                                : new SqlType(SqlKind.Decimal) { Precision = (byte)Math.Min(38, il.Value.Length), Scale = 0 });
                case NumericLiteral nl:
                    {
                        int dot = nl.Value.IndexOf('.');
                        byte sc = (byte)(dot < 0 ? 0 : nl.Value.Length - dot - 1);
                        return Soft(new SqlType(SqlKind.Decimal) { Precision = (byte)Math.Min(38, Math.Max(sc + 1, nl.Value.Length - (dot < 0 ? 0 : 1))), Scale = sc });
                    }
                case RealLiteral _: return Soft(new SqlType(SqlKind.Float));
                case MoneyLiteral _: return Soft(new SqlType(SqlKind.Money));
                case ColumnReferenceExpression _: return ColumnHint(e, qs) ?? DerivedExprType(e, qs);
                case CastCall cc: return SqlType.FromName(Translator.CastTypeText(cc.DataType));
                case ConvertCall cv: return SqlType.FromName(Translator.CastTypeText(cv.DataType));
                case ScalarSubquery sq when sq.QueryExpression is QuerySpecification q2 && q2.SelectElements.Count == 1 && q2.SelectElements[0] is SelectScalarExpression s2:
                    return Soft(ExprType(s2.Expression, q2));
                case BinaryExpression b:
                    {
                        SqlType x = ExprType(b.FirstExpression, qs), y = ExprType(b.SecondExpression, qs);
                        if (b.BinaryExpressionType == BinaryExpressionType.Add && (x?.Kind == SqlKind.NVarChar || y?.Kind == SqlKind.NVarChar))
                            return new SqlType(SqlKind.NVarChar, -1);
                        return Soft(Higher(x, y));
                    }
                case SearchedCaseExpression _: case SimpleCaseExpression _:
                    {
                        var t = CastHint(e, qs);
                        if (t != null) return t;
                        var branches = e is SearchedCaseExpression sc2 ? sc2.WhenClauses.Select(w => w.ThenExpression).Append(sc2.ElseExpression)
                                                                        : ((SimpleCaseExpression)e).WhenClauses.Select(w => w.ThenExpression).Append(((SimpleCaseExpression)e).ElseExpression);
                        // a branch whose type is not worked out (a bare NULL, also a derived table's or view's column that is only one) yields to the others
                        foreach (var bt in branches.Where(x => x != null).Select(x => ExprType(x, qs)).Where(x => x != null)) t = t == null ? bt : Higher(t, bt);
                        return Soft(t);
                    }
                case LeftFunctionCall _: case RightFunctionCall _: return new SqlType(SqlKind.NVarChar, -1);
                case FunctionCall fc:
                    {
                        string fn = fc.FunctionName.Value.ToUpperInvariant();
                        if (IntFunctions.Contains(fn)) return new SqlType(SqlKind.Int);
                        if (fn == "ROW_NUMBER" || fn == "RANK" || fn == "DENSE_RANK" || fn == "COUNT_BIG") return new SqlType(SqlKind.BigInt);
                        if (fn == "STR" || fn == "DATENAME" || fn == "QUOTENAME" || fn == "SPACE" || fn == "CHAR" || fn == "NCHAR" || fn == "DB_NAME" || fn == "OBJECT_NAME") return new SqlType(SqlKind.NVarChar, -1);
                        if (fc.Parameters.Count == 0) return null;
                        if (fn == "ISNULL" || fn == "ABS" || fn == "ROUND" || fn == "FLOOR" || fn == "CEILING" || fn == "MIN" || fn == "MAX" || fn == "SUM" || fn == "AVG")
                            return Soft(ExprType(fc.Parameters[0], qs) ?? (fn == "ISNULL" && fc.Parameters.Count > 1 ? ExprType(fc.Parameters[1], qs) : null));
                        return null;
                    }
            }
            return null;
        }

        void Select(SelectStatement s, Frame f)
        {
            var tr = new Translator(this, f) { SkipInto = s.Into };
            string body = tr.Translate(s.QueryExpression);
            string with = s.WithCtesAndXmlNamespaces != null ? new Translator(this, f).Translate(s.WithCtesAndXmlNamespaces) : "";
            var vars = new HashSet<string>(tr.Variables, StringComparer.OrdinalIgnoreCase);
            string sql = (with + " " + body).Trim();
            if (s.WithCtesAndXmlNamespaces != null)
            {
                var t2 = new Translator(this, f); t2.Translate(s.WithCtesAndXmlNamespaces); vars.UnionWith(t2.Variables);
            }
            var qs = s.QueryExpression as QuerySpecification;
            if (s.Into != null)
            {
                var into = s.Into;
                string name = into.BaseIdentifier.Value;
                SqliteDataReader rdr;
                try { rdr = Command("SELECT * FROM (" + sql + ") LIMIT 0", vars, f).ExecuteReader(); }
                catch (SqliteException e) { throw Map(e, sql); }
                var cols = new List<string>();
                System.Data.DataTable schema = null;
                for (int i = 0; i < rdr.FieldCount; i++)
                {
                    string dt = null; try { dt = rdr.GetDataTypeName(i); } catch { }
                    if (dt == "INTEGER" || dt == "TEXT" || dt == "REAL" || dt == "BLOB") dt = null;
                    // a sized type keeps its length, as Read gives it
                    if (dt != null && SizedTypes.Contains(dt)) dt = SizedDeclType(rdr, i, dt, ref schema);
                    cols.Add(Translator.Quote(rdr.GetName(i)) + " " + (dt ?? "") + (dt != null && SqlType.FromName(dt)?.Kind == SqlKind.NVarChar ? " COLLATE NOCASE" : ""));
                }
                rdr.Close();
                string tname = Translator.Quote(name);
                Exec("CREATE " + (name.StartsWith("#") ? "TEMP " : "") + "TABLE " + tname + " (" + string.Join(", ", cols) + ")");
                if (name.StartsWith("#") && f.Proc != null) f.TempTables.Add(name);
                int n = Exec("INSERT INTO " + tname + " " + sql, vars, f);
                Count(n, 0xC3);
                return;
            }
            if (tr.AssignTargets.Count > 0)
            {
                var rs = Query(sql, vars, f);
                if (rs.Rows.Count > 0)
                {
                    var last = rs.Rows[rs.Rows.Count - 1];
                    for (int i = 0; i < tr.AssignTargets.Count && i < last.Length; i++) f.Set(tr.AssignTargets[i], Values.ToDb(last[i]));
                }
                _rowCount = rs.Rows.Count;
                return;
            }
            var result = Query(sql, vars, f, Hints(s.QueryExpression));
            if (qs != null && !qs.SelectElements.Any(e => e is SelectStarExpression) && qs.SelectElements.Count == result.Columns.Count)
                for (int i = 0; i < qs.SelectElements.Count; i++)
                    if (qs.SelectElements[i] is SelectScalarExpression se && se.ColumnName == null && !(se.Expression is ColumnReferenceExpression))
                    {
                        // an expression without alias has no name; a column in parentheses keeps its own
                        var e = se.Expression;
                        while (e is ParenthesisExpression pe) e = pe.Expression;
                        result.Columns[i].Name = (e as ColumnReferenceExpression)?.MultiPartIdentifier?.Identifiers.Last().Value ?? "";
                    }
            // With FMTONLY on, the query still runs against SQLite and only its rows are dropped,
            // and other statements still run and write. SQL Server runs no statements under SET
            // FMTONLY ON and returns only the metadata of the result sets.
            if (FmtOnly)
            {
                result.Rows.Clear();
                if (qs?.FromClause?.TableReferences.Count == 1 && qs.FromClause.TableReferences[0] is NamedTableReference nt)
                {
                    string tn = nt.SchemaObject.BaseIdentifier.Value;
                    if (!tn.StartsWith("#"))
                        foreach (var ci in Catalog.Columns(tn))
                            foreach (var col in result.Columns)
                                if (ci.Identity && col.Name.Equals(ci.Name, StringComparison.OrdinalIgnoreCase)) col.Identity = true;
                }
            }
            _rowCount = result.Rows.Count;
            if (_capture != null) { _capture.Add(result); return; }
            _out.Result(result);
        }

        List<ResultSet> _capture;

        /// <summary>A result of the statement running: to the client, or to INSERT ... EXEC.</summary>
        public void Emit(ResultSet rs) { if (_capture != null) _capture.Add(rs); else _out.Result(rs); }

        /// <summary>Rows of a bulk load into the table named by the last INSERT BULK.</summary>
        public int BulkInsert(List<string> names, List<object[]> rows)
        {
            if (_bulkTable == null) throw new SqlError(4807, "Bulk load without INSERT BULK.");
            string sql = "INSERT INTO " + Translator.Quote(_bulkTable) + " (" + string.Join(", ", names.Select(Translator.Quote)) + ") VALUES (" + string.Join(", ", names.Select((_, i) => "@p" + i)) + ")";
            using var c = Conn.CreateCommand();
            c.CommandText = sql;
            var ps = names.Select((_, i) => c.Parameters.Add(new SqliteParameter("@p" + i, null))).ToList();
            int n = 0;
            bool own = TranCount == 0;
            if (own) Exec("BEGIN IMMEDIATE"); else Write();
            try
            {
                foreach (var row in rows)
                {
                    for (int i = 0; i < row.Length; i++) ps[i].Value = Values.ToDb(row[i]) ?? DBNull.Value;
                    n += c.ExecuteNonQuery();
                }
                if (own) Exec("COMMIT");
            }
            catch (SqliteException e) { if (own) Exec("ROLLBACK"); throw Map(e, sql); }
            _bulkTable = null;
            return n;
        }

        void Count(long n, ushort cmd)
        {
            _rowCount = n;
            if (_capture == null) _out.Count(n, cmd, NoCount);
        }

        void Insert(InsertStatement ins, Frame f)
        {
            var spec = ins.InsertSpecification;
            if (spec.InsertSource is ExecuteInsertSource ex)
            {
                var saved = _capture; _capture = new List<ResultSet>();
                List<ResultSet> got;
                try { ExecuteSpecification(ex.Execute, f); got = _capture; }
                finally { _capture = saved; }
                var tr0 = new Translator(this, f);
                string target = tr0.Emit(spec.Target);
                var cols = spec.Columns.Count > 0 ? " (" + string.Join(", ", spec.Columns.Select(c => Translator.Quote(c.MultiPartIdentifier.Identifiers.Last().Value))) + ")" : "";
                int n = 0;
                foreach (var rs in got)
                    foreach (var row in rs.Rows)
                    {
                        using var c = Conn.CreateCommand();
                        c.CommandText = "INSERT INTO " + target + cols + " VALUES (" + string.Join(", ", row.Select((_, i) => "@p" + i)) + ")";
                        for (int i = 0; i < row.Length; i++) c.Parameters.AddWithValue("@p" + i, Values.ToDb(row[i]) ?? DBNull.Value);
                        try { n += c.ExecuteNonQuery(); } catch (SqliteException e) { throw Map(e, c.CommandText); }
                    }
                Count(n, 0xC3);
                return;
            }
            string table = (spec.Target as NamedTableReference)?.SchemaObject.BaseIdentifier.Value;
            Dml(ins, f);
            if (table != null && Catalog.HasIdentity(table))
                using (var c = Conn.CreateCommand()) { c.CommandText = "SELECT last_insert_rowid()"; _identity = (long)c.ExecuteScalar(); }
        }

        void Dml(TSqlStatement st, Frame f)
        {
            var tr = new Translator(this, f);
            string sql = tr.Translate(st);
            var table = TargetTable(st);
            var trig = table != null ? Catalog.Triggers(table) : null;
            // Every trigger still running is removed, so a trigger fired by another trigger's
            // statement cannot fire the first one again either. SQL Server with RECURSIVE_TRIGGERS
            // OFF stops only direct recursion, and while the nested triggers option is on it lets
            // indirect recursion run up to 32 levels.
            trig?.RemoveAll(t => _triggers.Contains(t.Item1));   // no recursion of a running trigger (RECURSIVE_TRIGGERS OFF)
            // the foreign keys that reference the table ON UPDATE CASCADE: its key values before, whose changes the referencing rows follow
            var cascades = st is UpdateStatement && table != null && !table.StartsWith("#") ? Catalog.UpdateCascades(table) : null;
            // as SQL Server, only a key the statement sets cascades (a set clause other than a column's counts as setting any)
            var set = (st as UpdateStatement)?.UpdateSpecification.SetClauses.Select(s => s is AssignmentSetClause a ? a.Column?.MultiPartIdentifier.Identifiers.Last().Value ?? "" : null).ToList();
            cascades?.RemoveAll(c => !set.Any(s => s == null || c.refcols.Contains(s, StringComparer.OrdinalIgnoreCase)));
            string before = null;
            if (cascades?.Count > 0)
            {
                before = "__cascade_" + System.Threading.Interlocked.Increment(ref _nextTran);
                Exec("CREATE TEMP TABLE " + Translator.Quote(before) + " AS SELECT rowid AS \"__rid\", " +
                     string.Join(", ", cascades.SelectMany(c => c.refcols).Distinct(StringComparer.OrdinalIgnoreCase).Select(Translator.Quote)) + " FROM main." + Translator.Quote(table));
            }
            try
            {
                if (trig != null && trig.Count > 0) DmlWithTriggers(st, sql, tr, f, table, trig);
                else
                {
                    int n;
                    try { n = Exec(sql, tr.Variables, f); }
                    catch (SqlError e) when (e.Number == 2627 && st is UpdateStatement && table != null && !table.StartsWith("#")) { n = UpdateAsOne(sql, tr.Variables, f, table, e); }
                    Count(n, st is InsertStatement ? (ushort)0xC3 : st is DeleteStatement ? (ushort)0xC4 : (ushort)0xC5);
                }
                if (before != null) Cascade(table, cascades, before);
            }
            finally { if (before != null) Exec("DROP TABLE IF EXISTS temp." + Translator.Quote(before)); }
        }

        /// <summary>
        /// An UPDATE whose rows SQLite's row-by-row key check refuses (SET PozitieInDeviz = PozitieInDeviz + 1 over adjacent
        /// keys) checked once the statement is done, as SQL Server checks it: the statement runs on a copy of the table (its
        /// unqualified name is the copy's), the changed rows park their first key column on a value of their own and then take
        /// their new values; a key still doubled then is refused as before.
        /// </summary>
        int UpdateAsOne(string sql, IEnumerable<string> vars, Frame f, string table, SqlError refused)
        {
            string Q(string x) => Translator.Quote(x);
            var cols = Catalog.Columns(table);
            var pk = cols.FirstOrDefault(c => c.Pk == 1);
            if (pk == null) throw refused;
            Exec("SAVEPOINT \"__one\"; CREATE TEMP TABLE " + Q(table) + " AS SELECT rowid AS \"__rid\", * FROM main." + Q(table));
            try
            {
                int n = Exec(sql, vars, f);
                Exec("CREATE TEMP TABLE \"__changed\" AS SELECT t.\"__rid\" FROM temp." + Q(table) + " t JOIN main." + Q(table) + " m ON m.rowid = t.\"__rid\" WHERE " +
                     string.Join(" OR ", cols.Select(c => "m." + Q(c.Name) + " IS NOT t." + Q(c.Name))));
                string changed = " WHERE rowid IN (SELECT \"__rid\" FROM temp.\"__changed\")";
                Exec("UPDATE main." + Q(table) + " SET " + Q(pk.Name) + " = -4611686018427387904 + rowid" + changed);
                Exec("UPDATE main." + Q(table) + " SET " + string.Join(", ", cols.Select(c => Q(c.Name) + " = (SELECT t." + Q(c.Name) + " FROM temp." + Q(table) + " t WHERE t.\"__rid\" = main." + Q(table) + ".rowid)")) + changed);
                Exec("DROP TABLE temp." + Q(table) + "; DROP TABLE temp.\"__changed\"; RELEASE \"__one\"");
                return n;
            }
            catch { Exec("ROLLBACK TO \"__one\"; RELEASE \"__one\""); throw; }
        }

        /// <summary>ON UPDATE CASCADE: each referencing row takes the new key values of the row whose old values it held.</summary>
        void Cascade(string table, List<(string table, List<string> cols, List<string> refcols)> cascades, string before)
        {
            string Q(string x) => Translator.Quote(x);
            foreach (var (child, cols, refcols) in cascades)
            {
                Exec("DROP TABLE IF EXISTS temp.\"__keys\"");
                Exec("CREATE TEMP TABLE \"__keys\" AS SELECT " + string.Join(", ", refcols.Select((c, i) => "b." + Q(c) + " AS o" + i + ", a." + Q(c) + " AS n" + i)) +
                     " FROM temp." + Q(before) + " b JOIN main." + Q(table) + " a ON a.rowid = b.\"__rid\" WHERE " + string.Join(" OR ", refcols.Select(c => "a." + Q(c) + " IS NOT b." + Q(c))));
                string match = " FROM temp.\"__keys\" k WHERE " + string.Join(" AND ", cols.Select((c, i) => "k.o" + i + " = " + Q(child) + "." + Q(c)));
                Exec("UPDATE main." + Q(child) + " SET " + string.Join(", ", cols.Select((c, i) => Q(c) + " = (SELECT k.n" + i + match + ")")) + " WHERE EXISTS (SELECT 1" + match + ")");
                Exec("DROP TABLE temp.\"__keys\"");
            }
        }

        string TargetTable(TSqlStatement st)
        {
            TableReference t = st switch
            {
                InsertStatement i => i.InsertSpecification.Target,
                UpdateStatement u => u.UpdateSpecification.Target,
                DeleteStatement d => d.DeleteSpecification.Target,
                _ => null
            };
            if (!(t is NamedTableReference n)) return null;
            var from = (st as UpdateStatement)?.UpdateSpecification.FromClause ?? (st as DeleteStatement)?.DeleteSpecification.FromClause;
            if (from != null)
            {
                var real = new Translator(this, new Frame()).FindTarget(from, t, out _) as NamedTableReference;
                if (real != null) return real.SchemaObject.BaseIdentifier.Value;
            }
            return n.SchemaObject.BaseIdentifier.Value;
        }

        readonly List<string> _triggers = new List<string>();

        /// <summary>Runs a DML statement on a table with triggers: rows before/after go to temp tables inserted/deleted.</summary>
        void DmlWithTriggers(TSqlStatement st, string sql, Translator tr, Frame f, string table, List<(string name, string kinds, string text)> triggers)
        {
            int level = _triggers.Count;
            if (level >= 32) throw new SqlError(217, "Maximum stored procedure, function, trigger, or view nesting level exceeded (limit 32).");
            bool kept = false;
            try { DmlWithTriggers(st, sql, tr, f, table, triggers, level, ref kept); }
            finally
            {
                if (kept)
                {
                    Exec("DROP TABLE IF EXISTS temp.\"inserted\""); Exec("DROP TABLE IF EXISTS temp.\"deleted\"");
                    Exec("ALTER TABLE temp.\"__inserted_" + level + "\" RENAME TO \"inserted\"");
                    Exec("ALTER TABLE temp.\"__deleted_" + level + "\" RENAME TO \"deleted\"");
                }
            }
        }

        void DmlWithTriggers(TSqlStatement st, string sql, Translator tr, Frame f, string table, List<(string name, string kinds, string text)> triggers, int level, ref bool kept)
        {
            string q = Translator.Quote(table);
            Exec("DROP TABLE IF EXISTS temp.\"__before\"");
            Exec("CREATE TEMP TABLE \"__before\" AS SELECT rowid AS \"__rid\", * FROM main." + q);
            long maxRow;
            using (var c = Conn.CreateCommand()) { c.CommandText = "SELECT ifnull(max(rowid), 0) FROM main." + q; maxRow = (long)c.ExecuteScalar(); }
            int n = Exec(sql, tr.Variables, f);
            if (st is InsertStatement && Catalog.HasIdentity(table))
                using (var c = Conn.CreateCommand()) { c.CommandText = "SELECT last_insert_rowid()"; _identity = (long)c.ExecuteScalar(); }
            Count(n, st is InsertStatement ? (ushort)0xC3 : st is DeleteStatement ? (ushort)0xC4 : (ushort)0xC5);
            string kind = st is InsertStatement ? "INSERT" : st is DeleteStatement ? "DELETE" : "UPDATE";
            if (level > 0)
            {
                // a statement of a trigger fires other triggers: the running one keeps its inserted/deleted
                Exec("ALTER TABLE temp.\"inserted\" RENAME TO \"__inserted_" + level + "\"");
                Exec("ALTER TABLE temp.\"deleted\" RENAME TO \"__deleted_" + level + "\"");
                kept = true;
            }
            Exec("DROP TABLE IF EXISTS temp.\"inserted\""); Exec("DROP TABLE IF EXISTS temp.\"deleted\"");
            var cols = Catalog.ColumnNames(table);
            string colList = string.Join(", ", cols.Select(Translator.Quote));
            if (kind == "INSERT")
            {
                Exec("CREATE TEMP TABLE \"inserted\" AS SELECT " + colList + " FROM main." + q + " WHERE rowid > " + maxRow);
                Exec("CREATE TEMP TABLE \"deleted\" AS SELECT " + colList + " FROM main." + q + " WHERE 0");
            }
            else if (kind == "DELETE")
            {
                Exec("CREATE TEMP TABLE \"deleted\" AS SELECT " + colList + " FROM temp.\"__before\" WHERE \"__rid\" NOT IN (SELECT rowid FROM main." + q + ")");
                Exec("CREATE TEMP TABLE \"inserted\" AS SELECT " + colList + " FROM main." + q + " WHERE 0");
            }
            else
            {
                // rows whose values changed, or all rows the statement touched when nothing changed is seen
                string diff = string.Join(" OR ", cols.Select(c => "a." + Translator.Quote(c) + " IS NOT b." + Translator.Quote(c)));
                // For an UPDATE, only rows whose values differ go into inserted and deleted, so a
                // row set to the value it already had is left out of both tables. SQL Server puts
                // every row the UPDATE matched into both tables, whether it changed or not.
                Exec("CREATE TEMP TABLE \"__touched\" AS SELECT b.\"__rid\" AS rid FROM temp.\"__before\" b JOIN main." + q + " a ON a.rowid = b.\"__rid\" WHERE " + (diff.Length > 0 ? diff : "0"));
                Exec("CREATE TEMP TABLE \"deleted\" AS SELECT " + string.Join(", ", cols.Select(c => "b." + Translator.Quote(c))) + " FROM temp.\"__before\" b WHERE b.\"__rid\" IN (SELECT rid FROM temp.\"__touched\")");
                Exec("CREATE TEMP TABLE \"inserted\" AS SELECT " + colList + " FROM main." + q + " WHERE rowid IN (SELECT rid FROM temp.\"__touched\")");
                Exec("DROP TABLE temp.\"__touched\"");
            }
            Exec("DROP TABLE temp.\"__before\"");
            long savedRowCount = _rowCount;
            foreach (var (name, kinds, text) in triggers)
            {
                if (!kinds.Contains(kind)) continue;
                var frag = Parse(text);
                var ts = ((TSqlScript)frag).Batches.SelectMany(b => b.Statements).OfType<TriggerStatementBody>().FirstOrDefault();
                if (ts == null) continue;
                var tf = new Frame { Proc = name };
                tf.UpdatedColumns = new HashSet<string>(kind == "INSERT" ? cols : kind == "UPDATE" ?
                    ((UpdateStatement)st).UpdateSpecification.SetClauses.OfType<AssignmentSetClause>().Where(a => a.Column != null).Select(a => a.Column.MultiPartIdentifier.Identifiers.Last().Value) :
                    Enumerable.Empty<string>(), StringComparer.OrdinalIgnoreCase);
                // A trigger's statements run with NOCOUNT on, and their result sets are kept from
                // the client. SQL Server, while 'disallow results from triggers' is off (its
                // default), sends a trigger's result sets to the client, and sends its row counts
                // too unless NOCOUNT is on.
                bool savedNoCount = NoCount; NoCount = true;
                var saved = _capture; _capture = new List<ResultSet>();
                _depth++; _triggers.Add(name);
                try { RunFramed(ts.StatementList.Statements, tf); }
                finally { _depth--; _triggers.RemoveAt(_triggers.Count - 1); _capture = saved; NoCount = savedNoCount; DropTableVariables(tf); }
            }
            Exec("DROP TABLE IF EXISTS temp.\"inserted\""); Exec("DROP TABLE IF EXISTS temp.\"deleted\"");
            _rowCount = savedRowCount;
        }

        // ---- table variables

        void DeclareTableVariable(DeclareTableVariableStatement dt, Frame f)
        {
            string v = dt.Body.VariableName.Value;
            string tname = "@" + v.TrimStart('@') + "_" + System.Threading.Interlocked.Increment(ref _nextTran);
            f.Tables[v] = tname;
            // A table variable here is a SQLite temp table, and a ROLLBACK undoes its rows along
            // with the rest. In SQL Server a table variable's rows stay after the transaction
            // rolls back.
            Exec("CREATE TEMP TABLE " + Translator.Quote(tname) + " (" + ColumnDefs(dt.Body.Definition, f, tname, true) + ")");
        }

        public string TableVariableName(string v)
        {
            return _currentFrameTables != null && _currentFrameTables.TryGetValue(v, out var n) ? n : v;
        }
        Dictionary<string, string> _currentFrameTables => _frames.Count > 0 ? _frames.Peek().Tables : null;
        readonly Stack<Frame> _frames = new Stack<Frame>();

        void DropTableVariables(Frame f)
        {
            if (f.Proc != null)
                foreach (var t in f.TempTables) try { Exec("DROP TABLE IF EXISTS temp." + Translator.Quote(t)); } catch { }
            f.TempTables.Clear();
            foreach (var t in f.Tables.Values) try { Exec("DROP TABLE IF EXISTS temp." + Translator.Quote(t)); } catch { }
            f.Tables.Clear();
        }

        // ---- EXEC

        void Execute(ExecuteStatement ex, Frame f) => ExecuteSpecification(ex.ExecuteSpecification, f);

        void ExecuteSpecification(ExecuteSpecification spec, Frame f)
        {
            if (spec.ExecutableEntity is ExecutableStringList sl)
            {
                string text = string.Concat(sl.Strings.Select(s => Values.ToText(Eval(s, f))));
                var inner = new Frame();
                _depth++;
                try { RunBatchInner(text, inner); }
                finally { _depth--; DropTableVariables(inner); }
                return;
            }
            var pr = spec.ExecutableEntity as ExecutableProcedureReference;
            if (pr?.ProcedureReference?.ProcedureReference == null)
            {
                string vname = pr?.ProcedureReference?.ProcedureVariable?.Name;
                if (vname == null) throw new SqlError(40000, "The stand-in does not run this EXEC form.");
                pr.ProcedureReference.ProcedureReference = null;
                string pn = Values.ToText(f.Get(vname));
                RunProcByName(pn, pr, spec, f);
                return;
            }
            string name = pr.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value;
            RunProcByName(name, pr, spec, f);
        }

        void RunProcByName(string name, ExecutableProcedureReference pr, ExecuteSpecification spec, Frame f)
        {
            var args = new List<(string, object, bool, SqlType)>();
            foreach (var p in pr.Parameters)
            {
                object v;
                if (p.ParameterValue is ColumnReferenceExpression cr && cr.ColumnType == ColumnType.Regular && cr.MultiPartIdentifier?.Count == 1 && cr.MultiPartIdentifier.Identifiers[0].Value.Equals("DEFAULT", StringComparison.OrdinalIgnoreCase))
                { if (p.Variable == null) continue; v = DefaultMarker; }
                else if (p.ParameterValue is ColumnReferenceExpression cr2 && cr2.MultiPartIdentifier?.Count == 1)
                    v = cr2.MultiPartIdentifier.Identifiers[0].Value;   // bare word argument: a name
                else if (p.ParameterValue is IdentifierLiteral il) v = il.Value;   // REG_DWORD
                else v = Eval(p.ParameterValue, f);
                string outVar = p.IsOutput && p.ParameterValue is VariableReference vr ? vr.Name : null;
                args.Add((p.Variable?.Name, v, p.IsOutput, outVar != null ? f.TypeOf(outVar) : null));
            }
            var outs = CallProcedure(name, args, out int rc);
            int k = 0;
            foreach (var p in pr.Parameters)
            {
                if (p.IsOutput && p.ParameterValue is VariableReference vr)
                {
                    string key = p.Variable?.Name ?? ("#" + k);
                    if (outs.TryGetValue(key, out var v)) f.Set(vr.Name, v);
                }
                k++;
            }
            if (spec.Variable != null) f.Set(spec.Variable.Name, (long)rc);
        }

        public static readonly object DefaultMarker = new object();
        readonly Dictionary<string, SqlType> _lastOutTypes = new Dictionary<string, SqlType>(StringComparer.OrdinalIgnoreCase);

        internal void DropTables(Frame f) => DropTableVariables(f);

        internal void RunBatchInner(string sql, Frame f)
        {
            var script = Parse(sql);
            foreach (var batch in ((TSqlScript)script).Batches)
                if (RunFramed(batch.Statements, f) == Flow.Return) break;
        }

        Flow RunFramed(IEnumerable<TSqlStatement> list, Frame f)
        {
            _frames.Push(f);
            try { return RunList(list, f); }
            finally { _frames.Pop(); }
        }

        /// <summary>Runs a procedure (system or stored). Output values are keyed by parameter name, or "#index" for positional ones.</summary>
        public Dictionary<string, object> CallProcedure(string name, List<(string name, object value, bool output, SqlType type)> args, out int returnStatus)
        {
            returnStatus = 0;
            var outs = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            name = Translator.Unquote(name.Split('.').Last());
            if (SystemProcedures.Run(this, name, args.Select(a => a.value == DefaultMarker ? (a.name, null, a.output, a.type) : a).ToList(), _out, _capture, outs)) return outs;
            var text = Catalog.Module(name, "P");
            if (text == null) throw new SqlError(2812, "Could not find stored procedure '" + name + "'.");
            var cp = ((TSqlScript)Parse(text)).Batches.SelectMany(b => b.Statements).OfType<ProcedureStatementBody>().FirstOrDefault();
            var f = new Frame { Proc = name };
            var positional = args.Where(a => a.name == null).ToList();
            int pi = 0;
            var map = new Dictionary<string, int>(StringComparer.OrdinalIgnoreCase);
            foreach (var g in args.Where(a => a.name != null).GroupBy(a => a.name, StringComparer.OrdinalIgnoreCase))
                if (g.Count() > 1) throw new SqlError(8143, "Parameter '" + g.Key + "' was supplied multiple times.");
            foreach (var a in args)
                if (a.name != null && !cp.Parameters.Any(p => p.VariableName.Value.Equals(a.name, StringComparison.OrdinalIgnoreCase)))
                    throw new SqlError(8145, a.name + " is not a parameter for procedure " + name + ".");
            for (int i = 0; i < cp.Parameters.Count; i++)
            {
                var p = cp.Parameters[i];
                string pn = p.VariableName.Value;
                var t = TypeOf(p.DataType);
                object v = null; bool given = false;
                var named = args.FirstOrDefault(a => a.name != null && a.name.Equals(pn, StringComparison.OrdinalIgnoreCase));
                if (named.name != null) { v = named.value; given = v != DefaultMarker; }
                else if (pi < positional.Count) { v = positional[pi].value; given = v != DefaultMarker; map[pn] = pi; pi++; }
                if (!given)
                {
                    if (p.Value != null) v = Eval(p.Value, f);
                    else throw new SqlError(201, "Procedure or function '" + name + "' expects parameter '" + pn + "', which was not supplied.");
                }
                f.Declare(pn, t, v);
            }
            var savedCapture = _capture;
            bool savedNoCount = NoCount;
            _depth++;
            if (_depth > 32) throw new SqlError(217, "Maximum stored procedure nesting level exceeded (limit 32).");
            try
            {
                RunFramed(cp.StatementList.Statements, f);
            }
            finally { _depth--; NoCount = savedNoCount; DropTableVariables(f); }
            returnStatus = f.ReturnValue;
            _lastOutTypes.Clear();
            foreach (var p in cp.Parameters)
            {
                string pn = p.VariableName.Value;
                var v = f.Get(pn);
                // Every parameter's final value is returned, so a caller that marks an argument
                // OUTPUT gets the value back even when the procedure did not declare that
                // parameter OUTPUT. SQL Server refuses such a call with error 8162.
                outs[pn] = v;
                _lastOutTypes[pn] = f.TypeOf(pn);
                if (map.TryGetValue(pn, out int idx)) outs["#" + idx] = v;
            }
            return outs;
        }

        // ---- functions

        public bool IsScalarFunction(string name) => Catalog.Module(name, "FN") != null;
        public string ScalarFunctionSqlName(string name) { Catalog.RegisterFunction(name); return name; }

        public bool IsInlineFunction(string name, out string text) { text = null; return false; }

        /// <summary>A table-valued function in FROM: its rows go to a temp table first.</summary>
        public string TableFunctionSql(SchemaObjectFunctionTableReference ft, Translator tr)
        {
            string name = ft.SchemaObject.BaseIdentifier.Value;
            var f = tr.Frame ?? new Frame();
            var text = Catalog.Module(name, "TF") ?? Catalog.Module(name, "IF");
            if (text == null) throw new SqlError(208, "Invalid object name '" + name + "'.");
            var cf = ((TSqlScript)Parse(text)).Batches.SelectMany(b => b.Statements).OfType<FunctionStatementBody>().First();
            var args = ft.Parameters.Select(p => tr.Const(p) is string s && !(p is VariableReference) ? (object)s : Eval(p, f)).ToList();
            var ff = new Frame { Proc = name };
            // A parameter with no argument is taken as NULL here. SQL Server needs an argument for
            // each parameter of a function and refuses a call with fewer.
            for (int i = 0; i < cf.Parameters.Count; i++) ff.Declare(cf.Parameters[i].VariableName.Value, TypeOf(cf.Parameters[i].DataType), i < args.Count ? args[i] : null);
            string tmp = "#fn_" + name + "_" + System.Threading.Interlocked.Increment(ref _nextTran);
            if (cf.ReturnType is SelectFunctionReturnType sr)
            {
                var t2 = new Translator(this, ff);
                QueryExpression qe = sr.SelectStatement.QueryExpression;
                while (qe is QueryParenthesisExpression qp) qe = qp.QueryExpression;
                string sql = t2.Translate(qe);
                Exec("CREATE TEMP TABLE " + Translator.Quote(tmp) + " AS " + sql, t2.Variables, ff);
            }
            else if (cf.ReturnType is TableValuedFunctionReturnType tv)
            {
                string v = tv.DeclareTableVariableBody.VariableName.Value;
                Exec("CREATE TEMP TABLE " + Translator.Quote(tmp) + " (" + ColumnDefs(tv.DeclareTableVariableBody.Definition, ff, tmp, true) + ")");
                ff.Tables[v] = tmp;
                _depth++;
                try { RunFramed(cf.StatementList.Statements, ff); } finally { _depth--; }
                ff.Tables.Remove(v);
                DropTableVariables(ff);
            }
            _tempFunctionTables.Add(tmp);
            return Translator.Quote(tmp);
        }
        readonly List<string> _tempFunctionTables = new List<string>();

        /// <summary>Runs a scalar user function (called from SQLite while a statement runs).</summary>
        public object CallScalarFunction(string name, object[] args)
        {
            var text = Catalog.Module(name, "FN");
            var cf = ((TSqlScript)Parse(text)).Batches.SelectMany(b => b.Statements).OfType<FunctionStatementBody>().First();
            var f = new Frame { Proc = name, IsFunction = true };
            // Missing arguments become NULL here. SQL Server requires one argument per function
            // parameter, with the DEFAULT keyword standing in for a default, and refuses a call
            // with fewer.
            for (int i = 0; i < cf.Parameters.Count; i++) f.Declare(cf.Parameters[i].VariableName.Value, TypeOf(cf.Parameters[i].DataType), i < args.Length ? args[i] : null);
            var rt = TypeOf((cf.ReturnType as ScalarFunctionReturnType)?.DataType);
            var saved = _capture; _capture = new List<ResultSet>();
            _depth++;
            try { RunFramed(cf.StatementList.Statements, f); }
            finally { _depth--; _capture = saved; DropTableVariables(f); }
            return Values.ToType(rt, f.Result);
        }

        // ---- DDL and the rest

        public string ColumnDefs(TableDefinition def, Frame f, string table, bool temp)
        {
            var parts = new List<string>();
            var tr = new Translator(this, f);
            string pkCols = null;
            // CONSTRAINT ... PRIMARY KEY (cols) after the last column without a comma: a table constraint
            var tableConstraints = def.TableConstraints.Concat(def.ColumnDefinitions.SelectMany(c => c.Constraints)
                .OfType<UniqueConstraintDefinition>().Where(u => u.Columns.Count > 0)).ToList();
            foreach (var con in tableConstraints)
                if (con is UniqueConstraintDefinition u && u.IsPrimaryKey) pkCols = string.Join(",", u.Columns.Select(c => c.Column.MultiPartIdentifier.Identifiers.Last().Value));
            bool identityIsPk = false;
            foreach (var c in def.ColumnDefinitions)
            {
                string cname = c.ColumnIdentifier.Value;
                if (c.ComputedColumnExpression != null)
                {
                    parts.Add(Translator.Quote(cname) + " GENERATED ALWAYS AS (" + tr.Emit(c.ComputedColumnExpression) + ") VIRTUAL");
                    continue;
                }
                string type = Translator.TypeText(c.DataType);
                var st = SqlType.FromName(type);
                var sb = new StringBuilder(Translator.Quote(cname) + " ");
                bool colPk = c.Constraints.OfType<UniqueConstraintDefinition>().Any(u => u.IsPrimaryKey);
                if (c.IdentityOptions != null)
                {
                    // IDENTITY's seed and increment are not read: the column becomes SQLite's
                    // INTEGER PRIMARY KEY AUTOINCREMENT, numbered from 1 in steps of 1 and made
                    // the primary key, and a separate PRIMARY KEY is written below as UNIQUE. SQL
                    // Server keeps the seed and increment and allows an identity column that is
                    // not the key.
                    sb.Append("INTEGER PRIMARY KEY AUTOINCREMENT");
                    identityIsPk = true;
                    if (pkCols != null && pkCols.Equals(cname, StringComparison.OrdinalIgnoreCase)) pkCols = null;
                    parts.Add(sb.ToString());
                    continue;
                }
                sb.Append(type);
                if (st?.Kind == SqlKind.NVarChar) sb.Append(" COLLATE NOCASE");
                foreach (var con in c.Constraints)
                {
                    if (con is NullableConstraintDefinition n) sb.Append(n.Nullable ? " NULL" : " NOT NULL");
                    else if (con is UniqueConstraintDefinition u && u.Columns.Count == 0) sb.Append(u.IsPrimaryKey ? " PRIMARY KEY" : " UNIQUE");
                }
                if (c.DefaultConstraint != null) sb.Append(" DEFAULT (" + DefaultExpr(c.DefaultConstraint.Expression, tr) + ")");
                parts.Add(sb.ToString());
            }
            // Only PRIMARY KEY and UNIQUE constraints reach the SQLite definition here, so CHECK
            // and FOREIGN KEY constraints, at table or column level, are left out of it. SQL
            // Server enforces those constraints on each change.
            foreach (var con in tableConstraints)
            {
                if (con is UniqueConstraintDefinition u)
                {
                    var cols = string.Join(", ", u.Columns.Select(c => Translator.Quote(c.Column.MultiPartIdentifier.Identifiers.Last().Value)));
                    if (u.IsPrimaryKey && (identityIsPk || pkCols == null)) { if (identityIsPk && cols.Length > 0 && !cols.Contains(",")) continue; parts.Add("UNIQUE (" + cols + ")"); }
                    else parts.Add((u.IsPrimaryKey ? "PRIMARY KEY (" : "UNIQUE (") + cols + ")");
                    if (u.IsPrimaryKey && u.ConstraintIdentifier != null && !temp) Catalog.SetPkName(table, u.ConstraintIdentifier.Value);
                }
                else if (con is DefaultConstraintDefinition) { }
            }
            return string.Join(", ", parts);
        }

        string DefaultExpr(ScalarExpression e, Translator tr)
        {
            while (e is ParenthesisExpression p) e = p.Expression;
            // GETUTCDATE used as a default gives local time here, the same as GETDATE. SQL
            // Server's GETUTCDATE gives the current time in UTC.
            if (e is FunctionCall fc && (fc.FunctionName.Value.Equals("getdate", StringComparison.OrdinalIgnoreCase) || fc.FunctionName.Value.Equals("getutcdate", StringComparison.OrdinalIgnoreCase)))
                return "strftime('%Y-%m-%d %H:%M:%f','now','localtime')";
            if (e is FunctionCall fn && fn.FunctionName.Value.Equals("newid", StringComparison.OrdinalIgnoreCase)) return "tsql_newid()";
            return tr.Emit(e);
        }

        void Ddl(TSqlStatement st, Frame f)
        {
            DdlRunner.Run(this, st, f, _out);
        }

        internal void CountOut(long n, ushort cmd) => Count(n, cmd);
        internal string DefaultFor(ScalarExpression e, Frame f) => DefaultExpr(e, new Translator(this, f));
    }
}
