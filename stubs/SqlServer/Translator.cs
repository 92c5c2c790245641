// Stand-in for SQL Server: turns one parsed T-SQL statement (ScriptDom) into SQLite SQL.
// The statement's own tokens are copied through; the nodes SQLite reads differently (names,
// [brackets], TOP, T-SQL functions, + on strings, CONVERT/CAST, table hints, UPDATE/DELETE with
// FROM, SELECT ... INTO, @variables) are written anew from their parts.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
    public class Translator
    {
        readonly Session _s;
        readonly Frame _f;
        IList<TSqlParserToken> _tokens;
        readonly Dictionary<int, List<(TSqlFragment node, int order)>> _special = new Dictionary<int, List<(TSqlFragment, int)>>();
        readonly Dictionary<TSqlFragment, int> _order = new Dictionary<TSqlFragment, int>();
        readonly HashSet<int> _skip = new HashSet<int>();
        public readonly HashSet<string> Variables = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        public readonly List<string> AssignTargets = new List<string>();
        /// <summary>Names substituted for @parameters (inline table-valued functions).</summary>
        public Dictionary<string, string> Substitutes;
        public SchemaObjectName SkipInto;
        public Frame Frame => _f;

        public Translator(Session s, Frame f) { _s = s; _f = f; }

        class Collector : TSqlFragmentVisitor
        {
            public Translator T; int _n;
            public override void Visit(TSqlFragment node)
            {
                if (node.FirstTokenIndex < 0) return;
                if (IsSpecial(node))
                {
                    if (!T._special.TryGetValue(node.FirstTokenIndex, out var l)) T._special[node.FirstTokenIndex] = l = new List<(TSqlFragment, int)>();
                    l.Add((node, _n));
                    T._order[node] = _n;
                }
                _n++;
            }
        }

        static bool IsSpecial(TSqlFragment n)
        {
            switch (n)
            {
                case FunctionCall _: case LeftFunctionCall _: case RightFunctionCall _: case ConvertCall _: case CastCall _:
                case TryConvertCall _: case TryCastCall _: case ParameterlessCall _: case GlobalVariableExpression _:
                case NamedTableReference _: case SchemaObjectFunctionTableReference _: case VariableTableReference _:
                case QuerySpecification _: case SelectScalarExpression _: case SelectSetVariable _:
                case UpdateStatement _: case DeleteStatement _: case InsertStatement _:
                case ColumnReferenceExpression _: case IIfCall _: case CoalesceExpression _: case ExistsPredicate _:
                case QualifiedJoin _: case SelectStarExpression _: case UpdateCall _:
                    return true;
                case BinaryExpression b: return b.BinaryExpressionType == BinaryExpressionType.Add || b.BinaryExpressionType == BinaryExpressionType.Subtract;
                case BooleanComparisonExpression _: return true;
            }
            return false;
        }

        TSqlFragment _root;
        // UPDATE ... FROM naming its target: the FROM name that the target's unqualified columns are read through
        // (SQLite would find them both there and in the target itself).
        string _ownerAlias;
        Dictionary<string, SqlType> _ownerColumns;

        public string Translate(TSqlFragment root)
        {
            _tokens = root.ScriptTokenStream;
            _root = root;
            root.Accept(new Collector { T = this });
            return Emit(root);
        }

        public string Emit(TSqlFragment n)
        {
            if (n == null) return "";
            if (_tokens == null) return Translate(n);
            var sb = new StringBuilder();
            EmitNode(n, sb);
            return sb.ToString();
        }

        void EmitNode(TSqlFragment n, StringBuilder sb)
        {
            string t = Special(n);
            if (t != null) sb.Append(t); else EmitRange(n.FirstTokenIndex, n.LastTokenIndex, n, sb);
        }

        /// <summary>Copies tokens [from..to] of <paramref name="self"/>, writing inner special nodes anew.</summary>
        void EmitRange(int from, int to, TSqlFragment self, StringBuilder sb)
        {
            int selfOrder = self != null && _order.TryGetValue(self, out int so) ? so : -1;
            for (int i = from; i <= to; i++)
            {
                if (_skip.Contains(i)) continue;
                if (_special.TryGetValue(i, out var list))
                {
                    TSqlFragment best = null; int bestOrder = int.MaxValue;
                    foreach (var (node, order) in list)
                    {
                        if (order <= selfOrder || node.LastTokenIndex > to) continue;
                        if (best == null || node.LastTokenIndex > best.LastTokenIndex || (node.LastTokenIndex == best.LastTokenIndex && order < bestOrder))
                        { best = node; bestOrder = order; }
                    }
                    if (best != null)
                    {
                        string t = Special(best);
                        if (t != null) sb.Append(' ').Append(t).Append(' ');
                        else EmitRange(best.FirstTokenIndex, best.LastTokenIndex, best, sb);
                        i = best.LastTokenIndex; continue;
                    }
                }
                Token(_tokens[i], sb);
            }
        }

        string Inner(TSqlFragment self) { var sb = new StringBuilder(); EmitRange(self.FirstTokenIndex, self.LastTokenIndex, self, sb); return sb.ToString(); }

        TSqlTokenType _prevSig;

        void Token(TSqlParserToken tk, StringBuilder sb)
        {
            var prev = _prevSig;
            if (tk.TokenType != TSqlTokenType.WhiteSpace && tk.TokenType != TSqlTokenType.SingleLineComment && tk.TokenType != TSqlTokenType.MultilineComment) _prevSig = tk.TokenType;
            if (prev == TSqlTokenType.Collate && (tk.TokenType == TSqlTokenType.Identifier || tk.TokenType == TSqlTokenType.QuotedIdentifier))
            {
                // SQL Server collation names: case-insensitive ones become SQLite's NOCASE
                sb.Append(tk.Text.IndexOf("_CI", StringComparison.OrdinalIgnoreCase) >= 0 ? "NOCASE" : "BINARY");
                return;
            }
            switch (tk.TokenType)
            {
                case TSqlTokenType.EndOfFile: return;
                case TSqlTokenType.Exists: return;
                case TSqlTokenType.QuotedIdentifier: sb.Append(Quote(Unquote(tk.Text))); return;
                case TSqlTokenType.UnicodeStringLiteral: sb.Append(tk.Text.Substring(1)); return;
                case TSqlTokenType.Variable:
                    if (Substitutes != null && Substitutes.TryGetValue(tk.Text, out string sub)) { sb.Append(sub); return; }
                    Variables.Add(tk.Text); sb.Append(ParamName(tk.Text)); return;
                case TSqlTokenType.HexLiteral: sb.Append("x'").Append(tk.Text.Substring(2)).Append('\''); return;
                case TSqlTokenType.Money: sb.Append(tk.Text.TrimStart('$')); return;
                case TSqlTokenType.SingleLineComment: sb.Append(' '); return;
                case TSqlTokenType.MultilineComment: sb.Append(' '); return;
            }
            sb.Append(tk.Text);
        }

        public static string ParamName(string v) => "@" + v.TrimStart('@').Replace("#", "_h_").Replace("$", "_d_");

        public static string Unquote(string s)
        {
            if (s.Length >= 2 && s[0] == '[' && s[s.Length - 1] == ']') return s.Substring(1, s.Length - 2).Replace("]]", "]");
            if (s.Length >= 2 && s[0] == '"' && s[s.Length - 1] == '"') return s.Substring(1, s.Length - 2).Replace("\"\"", "\"");
            return s;
        }

        public static string Quote(string s) => "\"" + s.Replace("\"", "\"\"") + "\"";

        static string Lit(string s) => s == null ? "NULL" : "'" + s.Replace("'", "''") + "'";

        // ---- names ----

        public string TableName(SchemaObjectName n)
        {
            string baseName = n.BaseIdentifier.Value;
            string schema = n.SchemaIdentifier?.Value;
            string db = n.DatabaseIdentifier?.Value;
            if (schema != null && (schema.Equals("sys", StringComparison.OrdinalIgnoreCase) || schema.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase)))
            {
                string v = schema.ToLowerInvariant() == "sys" ? "sys." + baseName.ToLowerInvariant() : "INFORMATION_SCHEMA." + baseName.ToUpperInvariant();
                _s.Catalog.Prepare(v);
                return Quote(v);
            }
            if (baseName.StartsWith("#")) return Quote(baseName);
            if (db != null && !db.Equals(_s.Database, StringComparison.OrdinalIgnoreCase))
            {
                if (db.Equals("tempdb", StringComparison.OrdinalIgnoreCase)) return Quote(baseName);
                if (db.Equals("master", StringComparison.OrdinalIgnoreCase) && (baseName.Equals("sysdatabases", StringComparison.OrdinalIgnoreCase)))
                { _s.Catalog.Prepare("sys.databases"); return Quote("sys.databases"); }
                string alias = _s.Attach(db);
                return Quote(alias) + "." + Quote(baseName);
            }
            if (baseName.Equals("sysdatabases", StringComparison.OrdinalIgnoreCase)) { _s.Catalog.Prepare("sys.databases"); return Quote("sys.databases"); }
            return Quote(baseName);
        }

        // ---- special nodes ----

        /// <summary>Nodes written in another form than their own (ORDER BY a select-list column).</summary>
        readonly Dictionary<TSqlFragment, string> _instead = new Dictionary<TSqlFragment, string>();

        string Special(TSqlFragment n)
        {
            if (_instead.TryGetValue(n, out string instead)) return instead;
            switch (n)
            {
                case NamedTableReference t:
                    {
                        string name = TableName(t.SchemaObject);
                        if (_s.IsInlineFunction(t.SchemaObject.BaseIdentifier.Value, out _)) return null;
                        return name + (t.Alias != null ? " AS " + Quote(t.Alias.Value) : "");
                    }
                case VariableTableReference vt:
                    return Quote(_f != null && _f.Tables.TryGetValue(vt.Variable.Name, out string tvn) ? tvn : vt.Variable.Name) + (vt.Alias != null ? " AS " + Quote(vt.Alias.Value) : "");
                case SchemaObjectFunctionTableReference ft:
                    return _s.TableFunctionSql(ft, this) + (ft.Alias != null ? " AS " + Quote(ft.Alias.Value) : "");
                case ColumnReferenceExpression c:
                    {
                        if (c.ColumnType == ColumnType.Wildcard && c.MultiPartIdentifier == null) return "*";
                        if (c.MultiPartIdentifier == null) return null;
                        var ids = c.MultiPartIdentifier.Identifiers;
                        int k = ids.Count;
                        if (k == 1 && c.ColumnType == ColumnType.Regular)
                        {
                            string v = ids[0].Value;
                            if (v.Equals("CURRENT_TIMESTAMP", StringComparison.OrdinalIgnoreCase)) return "tsql_now()";
                            if (_ownerColumns != null && _ownerColumns.ContainsKey(v)) return Quote(_ownerAlias) + "." + Quote(v);
                        }
                        int keep = c.ColumnType == ColumnType.Wildcard ? 1 : 2;
                        if (k > keep && (ids[k - keep - 1].Value.Equals("sys", StringComparison.OrdinalIgnoreCase) || ids[k - keep - 1].Value.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase)))
                        {
                            // sys.table.column: the catalog view's name holds the schema
                            string view = ids[k - keep - 1].Value.Equals("sys", StringComparison.OrdinalIgnoreCase) ? "sys." + ids[k - keep].Value.ToLowerInvariant() : "INFORMATION_SCHEMA." + ids[k - keep].Value.ToUpperInvariant();
                            return Quote(view) + (keep == 2 ? "." + Quote(ids[k - 1].Value) : ".*");
                        }
                        var parts = ids.Skip(Math.Max(0, k - keep)).Select(i => Quote(i.Value));
                        return string.Join(".", parts) + (c.ColumnType == ColumnType.Wildcard ? ".*" : "");
                    }
                case SelectScalarExpression se:
                    if (se.ColumnName == null) return null;
                    return Emit(se.Expression) + " AS " + Quote(se.ColumnName.Value ?? Unquote(se.ColumnName.ValueExpression?.ToString() ?? "c"));
                case SelectSetVariable sv:
                    AssignTargets.Add(sv.Variable.Name);
                    if (sv.AssignmentKind != AssignmentKind.Equals)
                        return BinaryOp(sv.AssignmentKind, Emit(sv.Variable), Emit(sv.Expression));
                    return Emit(sv.Expression);
                case QuerySpecification q:
                    {
                        var (oa, oc) = (_ownerAlias, _ownerColumns);
                        _ownerAlias = null; _ownerColumns = null;
                        try { return Query(q); } finally { (_ownerAlias, _ownerColumns) = (oa, oc); }
                    }
                case UpdateStatement u: return Update(u.UpdateSpecification);
                case DeleteStatement d: return Delete(d.DeleteSpecification);
                case InsertStatement ins: return Insert(ins.InsertSpecification);
                case BinaryExpression b when b.BinaryExpressionType == BinaryExpressionType.Add || b.BinaryExpressionType == BinaryExpressionType.Subtract:
                    {
                        string l = Emit(b.FirstExpression), r = Emit(b.SecondExpression);
                        bool ls = IsString(b.FirstExpression), rs = IsString(b.SecondExpression);
                        bool ln = IsNumber(b.FirstExpression), rn = IsNumber(b.SecondExpression);
                        if (b.BinaryExpressionType == BinaryExpressionType.Add)
                        {
                            if (ls || rs) return "(" + l + " || " + r + ")";
                            if (ln && rn) return "(" + l + " + " + r + ")";
                            return "tsql_add(" + l + ", " + r + ")";
                        }
                        if (ln && rn) return "(" + l + " - " + r + ")";
                        return "tsql_sub(" + l + ", " + r + ")";
                    }
                case BooleanComparisonExpression bc:
                    {
                        string op = bc.ComparisonType switch
                        {
                            BooleanComparisonType.Equals => "=", BooleanComparisonType.NotEqualToBrackets => "<>", BooleanComparisonType.NotEqualToExclamation => "<>",
                            BooleanComparisonType.GreaterThan => ">", BooleanComparisonType.LessThan => "<", BooleanComparisonType.GreaterThanOrEqualTo => ">=",
                            BooleanComparisonType.LessThanOrEqualTo => "<=", BooleanComparisonType.NotGreaterThan => "<=", BooleanComparisonType.NotLessThan => ">=", _ => null
                        };
                        if (op == null) return null;
                        // a bit column = 'True'/'False': SQL Server converts the string to bit (1/0)
                        if (op == "=" && bc.FirstExpression is ColumnReferenceExpression && bc.SecondExpression is StringLiteral sl &&
                            (sl.Value.Equals("true", StringComparison.OrdinalIgnoreCase) || sl.Value.Equals("false", StringComparison.OrdinalIgnoreCase)))
                            return "(" + Emit(bc.FirstExpression) + " IN (" + Lit(sl.Value) + ", " + Lit(sl.Value.ToLowerInvariant()) + ", " +
                                   (sl.Value.Equals("true", StringComparison.OrdinalIgnoreCase) ? "1" : "0") + "))";
                        // a column compared with a string: a datetime column takes the string as a date
                        if (bc.FirstExpression is ColumnReferenceExpression && bc.SecondExpression is StringLiteral dl)
                            return Emit(bc.FirstExpression) + " " + op + " tsql_asdate(" + Emit(bc.FirstExpression) + ", " + Lit(dl.Value) + ")";
                        if (bc.SecondExpression is ColumnReferenceExpression && bc.FirstExpression is StringLiteral dr)
                            return "tsql_asdate(" + Emit(bc.SecondExpression) + ", " + Lit(dr.Value) + ") " + op + " " + Emit(bc.SecondExpression);
                        return Emit(bc.FirstExpression) + " " + op + " " + Emit(bc.SecondExpression);
                    }
                case SelectStarExpression ss:
                    return ss.Qualifier == null ? "*" : Quote(ss.Qualifier.Identifiers.Last().Value) + ".*";
                case QualifiedJoin qj:
                    {
                        string kind = qj.QualifiedJoinType switch
                        {
                            QualifiedJoinType.LeftOuter => "LEFT JOIN", QualifiedJoinType.RightOuter => "RIGHT JOIN", QualifiedJoinType.FullOuter => "FULL JOIN", _ => "INNER JOIN"
                        };
                        if (qj.QualifiedJoinType == QualifiedJoinType.Inner && InnerLeaves(qj.SecondTableReference, null, null))
                        {
                            // A JOIN (B JOIN C ON c1) ON c2 of inner joins: SQLite would read the parenthesised
                            // join as a subquery (no rowid of B or C); written flat as A JOIN B JOIN C ON c1 AND c2
                            var leaves = new List<TableReference>(); var conds = new List<BooleanExpression>();
                            InnerLeaves(qj.SecondTableReference, leaves, conds);
                            conds.Add(qj.SearchCondition);
                            return Emit(qj.FirstTableReference) + " " + string.Join(" ", leaves.Select(l => "INNER JOIN " + Emit(l))) +
                                   " ON " + string.Join(" AND ", conds.Select(c => "(" + Emit(c) + ")"));
                        }
                        string second = Emit(qj.SecondTableReference);
                        if (qj.SecondTableReference is JoinTableReference) second = "(" + second + ")";
                        return Emit(qj.FirstTableReference) + " " + kind + " " + second + " ON " + Emit(qj.SearchCondition);
                    }
                case ExistsPredicate ep:
                    // the EXISTS keyword may stand outside the predicate's tokens: it is written here and dropped there
                    return "EXISTS (" + Emit(ep.Subquery.QueryExpression) + ")";
                case IIfCall iif: return "(CASE WHEN " + Emit(iif.Predicate) + " THEN " + Emit(iif.ThenExpression) + " ELSE " + Emit(iif.ElseExpression) + " END)";
                // A single-argument COALESCE is padded with NULL and runs here, while SQL Server
                // rejects COALESCE with fewer than two arguments.
                case CoalesceExpression co: return "coalesce(" + string.Join(", ", co.Expressions.Select(Emit)) + (co.Expressions.Count == 1 ? ", NULL" : "") + ")";
                case LeftFunctionCall lf: return "tsql_left(" + string.Join(", ", lf.Parameters.Select(Emit)) + ")";
                case RightFunctionCall rf: return "tsql_right(" + string.Join(", ", rf.Parameters.Select(Emit)) + ")";
                case ConvertCall cv: return "tsql_convert(" + Lit(CastTypeText(cv.DataType)) + ", " + Emit(cv.Parameter) + ", " + (cv.Style != null ? Emit(cv.Style) : "NULL") + ")";
                case TryConvertCall tcv: return "tsql_convert(" + Lit(CastTypeText(tcv.DataType)) + ", " + Emit(tcv.Parameter) + ", " + (tcv.Style != null ? Emit(tcv.Style) : "NULL") + ")";
                case CastCall cc: return "tsql_convert(" + Lit(CastTypeText(cc.DataType)) + ", " + Emit(cc.Parameter) + ", NULL)";
                case TryCastCall tc: return "tsql_convert(" + Lit(CastTypeText(tc.DataType)) + ", " + Emit(tc.Parameter) + ", NULL)";
                case ParameterlessCall pc:
                    switch (pc.ParameterlessCallType)
                    {
                        case ParameterlessCallType.CurrentTimestamp: return "tsql_now()";
                        case ParameterlessCallType.CurrentUser: case ParameterlessCallType.SessionUser: case ParameterlessCallType.SystemUser: case ParameterlessCallType.User:
                            return Lit(_s.User);
                    }
                    return null;
                case GlobalVariableExpression g: return _s.GlobalVariable(g.Name);
                case UpdateCall uc:
                    // UPDATE(column) in a trigger: the column is in the SET list (INSERT: every column)
                    return _f?.UpdatedColumns != null && _f.UpdatedColumns.Contains(uc.Identifier.Value) ? "1" : "0";
                case FunctionCall fc: return Function(fc);
            }
            return null;
        }

        static string BinaryOp(AssignmentKind k, string a, string b)
        {
            switch (k)
            {
                case AssignmentKind.AddEquals: return "tsql_add(" + a + ", " + b + ")";
                case AssignmentKind.SubtractEquals: return "tsql_sub(" + a + ", " + b + ")";
                case AssignmentKind.MultiplyEquals: return "(" + a + " * " + b + ")";
                case AssignmentKind.DivideEquals: return "(" + a + " / " + b + ")";
            }
            // Other compound assignments (%=, &=, |=, ^=) fall through to here and give only the
            // new value, so @x %= 3 stores 3, unlike SQL Server, which applies the operator to the
            // old value.
            return b;
        }

        bool IsString(ScalarExpression e)
        {
            switch (e)
            {
                case StringLiteral _: return true;
                case ParenthesisExpression p: return IsString(p.Expression);
                case VariableReference v: var t = _f?.TypeOf(v.Name); return t != null && t.Kind == SqlKind.NVarChar;
                case ConvertCall c: return TypeIsString(c.DataType);
                case CastCall c: return TypeIsString(c.DataType);
                case BinaryExpression b when b.BinaryExpressionType == BinaryExpressionType.Add: return IsString(b.FirstExpression) || IsString(b.SecondExpression);
                case LeftFunctionCall _: case RightFunctionCall _: return true;
                case FunctionCall f:
                    switch (f.FunctionName.Value.ToUpperInvariant())
                    {
                        case "LTRIM": case "RTRIM": case "UPPER": case "LOWER": case "SUBSTRING": case "REPLACE": case "STR": case "REPLICATE": case "SPACE": case "STUFF": case "NCHAR": case "CHAR": case "QUOTENAME": case "DATENAME":
                            return true;
                    }
                    return false;
            }
            return false;
        }

        /// <summary>True when <paramref name="t"/> is a join of inner joins only; collects its tables and ON conditions.</summary>
        static bool InnerLeaves(TableReference t, List<TableReference> leaves, List<BooleanExpression> conds)
        {
            while (t is JoinParenthesisTableReference p) t = p.Join;
            if (!(t is QualifiedJoin j) || j.QualifiedJoinType != QualifiedJoinType.Inner) return false;
            foreach (var side in new[] { j.FirstTableReference, j.SecondTableReference })
            {
                var x = side;
                while (x is JoinParenthesisTableReference p2) x = p2.Join;
                if (x is JoinTableReference) { if (!InnerLeaves(x, leaves, conds)) return false; }
                else leaves?.Add(x);
            }
            conds?.Add(j.SearchCondition);
            return true;
        }

        static bool TypeIsString(DataTypeReference d) { var t = SqlType.FromName(TypeText(d)); return t != null && t.Kind == SqlKind.NVarChar; }

        bool IsNumber(ScalarExpression e)
        {
            switch (e)
            {
                case IntegerLiteral _: case NumericLiteral _: case RealLiteral _: case MoneyLiteral _: return true;
                case UnaryExpression u: return IsNumber(u.Expression);
                case ParenthesisExpression p: return IsNumber(p.Expression);
                case VariableReference v: var t = _f?.TypeOf(v.Name); return t != null && t.Kind != SqlKind.NVarChar && t.Kind != SqlKind.DateTime && t.Kind != SqlKind.Guid && t.Kind != SqlKind.VarBinary;
                case BinaryExpression b when b.BinaryExpressionType != BinaryExpressionType.Add && b.BinaryExpressionType != BinaryExpressionType.Subtract: return true;
                case FunctionCall f:
                    switch (f.FunctionName.Value.ToUpperInvariant())
                    {
                        case "COUNT": case "LEN": case "CHARINDEX": case "ABS": case "ROUND": case "FLOOR": case "CEILING": case "DATEDIFF": case "YEAR": case "MONTH": case "DAY": case "DATEPART": case "ROW_NUMBER": case "@@ROWCOUNT":
                            return true;
                    }
                    return false;
            }
            return false;
        }

        /// <summary>The type of a CAST/CONVERT: a string type without length keeps 30 characters (a declared one keeps 1).</summary>
        public static string CastTypeText(DataTypeReference d)
        {
            string t = TypeText(d);
            return d is SqlDataTypeReference s && s.Parameters.Count == 0 && t.EndsWith("char") ? t + "(30)" : t;
        }

        public static string TypeText(DataTypeReference d)
        {
            if (d is SqlDataTypeReference s)
            {
                string n = s.SqlDataTypeOption.ToString().ToLowerInvariant();
                if (s.Parameters.Count > 0) n += "(" + string.Join(",", s.Parameters.Select(p => p is MaxLiteral ? "-1" : p.Value)) + ")";
                return n;
            }
            if (d is UserDataTypeReference u) return u.Name.BaseIdentifier.Value.ToLowerInvariant() + (u.Parameters.Count > 0 ? "(" + string.Join(",", u.Parameters.Select(p => p.Value)) + ")" : "");
            return d?.Name?.BaseIdentifier?.Value ?? "sql_variant";
        }

        string Args(FunctionCall f, int count)
        {
            var a = f.Parameters.Select(Emit).ToList();
            while (a.Count < count) a.Add("NULL");
            return string.Join(", ", a);
        }

        string PartName(ScalarExpression e)
        {
            if (e is ColumnReferenceExpression c && c.MultiPartIdentifier != null) return Lit(c.MultiPartIdentifier.Identifiers.Last().Value);
            if (e is StringLiteral sl) return Lit(sl.Value);
            if (e is IdentifierLiteral il) return Lit(il.Value);
            if (e != null && e.FirstTokenIndex == e.LastTokenIndex) return Lit(Unquote(e.ScriptTokenStream[e.FirstTokenIndex].Text));
            return Emit(e);
        }

        string Function(FunctionCall f)
        {
            string name = f.FunctionName.Value.ToUpperInvariant();
            string target = (f.CallTarget as MultiPartIdentifierCallTarget)?.MultiPartIdentifier?.Identifiers.LastOrDefault()?.Value;
            if (f.OverClause != null || f.CallTarget != null && target == null) return null;
            if (target != null && !target.Equals("dbo", StringComparison.OrdinalIgnoreCase)) return null;
            if (target != null)
                return Quote(_s.ScalarFunctionSqlName(f.FunctionName.Value)) + "(" + string.Join(", ", f.Parameters.Select(Emit)) + ")";
            switch (name)
            {
                case "ISNULL": return "ifnull(" + Args(f, 2) + ")";
                // All three give the same value here, unlike SQL Server, where GETUTCDATE gives
                // UTC time rather than the server's local time.
                case "GETDATE": case "SYSDATETIME": case "GETUTCDATE": return "tsql_now()";
                case "NEWID": return "tsql_newid()";
                case "LEN": return "tsql_len(" + Args(f, 1) + ")";
                case "DATALENGTH": return "tsql_datalength(" + Args(f, 1) + ")";
                case "CHARINDEX": return "tsql_charindex(" + Args(f, 3) + ")";
                case "PATINDEX": return "tsql_patindex(" + Args(f, 2) + ")";
                case "SUBSTRING": return "tsql_substring(" + Args(f, 3) + ")";
                case "LTRIM": return "tsql_ltrim(" + Args(f, 1) + ")";
                case "RTRIM": return "tsql_rtrim(" + Args(f, 1) + ")";
                case "REPLACE": return "tsql_replace(" + Args(f, 3) + ")";
                case "REPLICATE": return "tsql_replicate(" + Args(f, 2) + ")";
                case "SPACE": return "tsql_space(" + Args(f, 1) + ")";
                case "STUFF": return "tsql_stuff(" + Args(f, 4) + ")";
                case "REVERSE": return "tsql_reverse(" + Args(f, 1) + ")";
                case "ISNUMERIC": return "tsql_isnumeric(" + Args(f, 1) + ")";
                case "ISDATE": return "tsql_isdate(" + Args(f, 1) + ")";
                case "ROUND": return "tsql_round(" + Args(f, 3) + ")";
                case "FLOOR": return "tsql_floor(" + Args(f, 1) + ")";
                case "CEILING": return "tsql_ceiling(" + Args(f, 1) + ")";
                case "POWER": return "tsql_power(" + Args(f, 2) + ")";
                case "SQRT": return "tsql_sqrt(" + Args(f, 1) + ")";
                case "SIGN": return "tsql_sign(" + Args(f, 1) + ")";
                case "SQUARE": { string a = Args(f, 1); return "((" + a + ")*(" + a + "))"; }
                case "STR": return "tsql_str(" + Args(f, 3) + ")";
                case "ASCII": case "UNICODE": return "unicode(" + Args(f, 1) + ")";
                // Any code point becomes its character here, unlike SQL Server's CHAR, which gives
                // NULL for a value outside 0 to 255.
                case "CHAR": case "NCHAR": return "char(" + Args(f, 1) + ")";
                case "COUNT_BIG": return null;
                case "YEAR": return "tsql_datepart('year', " + Args(f, 1) + ")";
                case "MONTH": return "tsql_datepart('month', " + Args(f, 1) + ")";
                case "DAY": return "tsql_datepart('day', " + Args(f, 1) + ")";
                case "DATEPART": return "tsql_datepart(" + PartName(f.Parameters[0]) + ", " + Emit(f.Parameters[1]) + ")";
                case "DATENAME": return "tsql_datename(" + PartName(f.Parameters[0]) + ", " + Emit(f.Parameters[1]) + ")";
                case "DATEADD": return "tsql_dateadd(" + PartName(f.Parameters[0]) + ", " + Emit(f.Parameters[1]) + ", " + Emit(f.Parameters[2]) + ")";
                case "DATEDIFF": return "tsql_datediff(" + PartName(f.Parameters[0]) + ", " + Emit(f.Parameters[1]) + ", " + Emit(f.Parameters[2]) + ")";
                case "SCOPE_IDENTITY": case "IDENT_CURRENT": return _s.Identity(f.Parameters.Count > 0 ? Const(f.Parameters[0]) : null);
                case "DB_NAME": return Lit(_s.Database);
                case "DB_ID": _s.Catalog.Prepare("sys.databases"); return "(SELECT database_id FROM \"sys.databases\" WHERE name = " + (f.Parameters.Count == 0 ? Lit(_s.Database) : Emit(f.Parameters[0])) + ")";
                // These all give the session's one user name, and any argument is ignored, unlike
                // SQL Server, where USER_NAME(id) names the user with that id and SUSER_SNAME
                // gives the login name rather than the database user name.
                case "USER_NAME": case "SUSER_SNAME": case "SUSER_NAME": case "CURRENT_USER": return Lit(_s.User);
                case "HOST_NAME": return Lit(Environment.MachineName);
                case "APP_NAME": return Lit(_s.App);
                case "SERVERPROPERTY": return Lit(_s.ServerProperty(Const(f.Parameters[0])));
                case "OBJECT_ID":
                    {
                        string a = Const(f.Parameters[0]);
                        if (a == null) return "tsql_objid(" + Emit(f.Parameters[0]) + ")";
                        long? id = _s.Catalog.ObjectId(a, f.Parameters.Count > 1 ? Const(f.Parameters[1]) : null);
                        return id == null ? "NULL" : id.ToString();
                    }
                case "COL_NAME": return "(SELECT name FROM \"sys.columns\" WHERE object_id = " + Emit(f.Parameters[0]) + " AND column_id = " + Emit(f.Parameters[1]) + ")";
                // the inner query shows only name and its own id, so an unqualified parent_object_id in the argument is the outer query's
                case "OBJECT_NAME": return "(SELECT name FROM (SELECT name, object_id AS __oid FROM \"sys.objects\") WHERE __oid = " + Emit(f.Parameters[0]) + ")";
                case "COL_LENGTH":
                    {
                        var len = _s.Catalog.ColumnLength(Const(f.Parameters[0]), Const(f.Parameters[1]));
                        return len == null ? "NULL" : len.ToString();
                    }
                case "OBJECTPROPERTY":
                    {
                        string prop = Const(f.Parameters[1]) ?? "";
                        if (prop.Equals("IsUserTable", StringComparison.OrdinalIgnoreCase)) return "(SELECT CASE WHEN type = 'U' THEN 1 ELSE 0 END FROM \"sys.objects\" WHERE object_id = " + Emit(f.Parameters[0]) + ")";
                        if (prop.Equals("IsProcedure", StringComparison.OrdinalIgnoreCase)) return "(SELECT CASE WHEN type = 'P' THEN 1 ELSE 0 END FROM \"sys.objects\" WHERE object_id = " + Emit(f.Parameters[0]) + ")";
                        if (prop.Equals("IsView", StringComparison.OrdinalIgnoreCase)) return "(SELECT CASE WHEN type = 'V' THEN 1 ELSE 0 END FROM \"sys.objects\" WHERE object_id = " + Emit(f.Parameters[0]) + ")";
                        // Any property other than these three gives 1 here, unlike SQL Server,
                        // which returns that property's real value, or NULL for a name it does not
                        // know.
                        return "1";
                    }
                case "ERROR_MESSAGE": return Lit(_s.LastError?.Message);
                case "ERROR_NUMBER": return _s.LastError == null ? "NULL" : _s.LastError.Number.ToString();
                case "ERROR_SEVERITY": return _s.LastError == null ? "NULL" : _s.LastError.Class.ToString();
                // ERROR_STATE and ERROR_LINE give a fixed 1 whenever an error is held, unlike SQL
                // Server, which reports the error's own state and the line where it was raised.
                case "ERROR_STATE": return _s.LastError == null ? "NULL" : "1";
                case "ERROR_LINE": return _s.LastError == null ? "NULL" : "1";
                // This is always NULL here, unlike SQL Server, which names the procedure or
                // trigger in which the error was raised.
                case "ERROR_PROCEDURE": return "NULL";
                // The name is only wrapped in brackets, unlike SQL Server's QUOTENAME, which
                // doubles each ] inside it (a]b gives [a]]b]) and can take a second argument for
                // the quote character.
                case "QUOTENAME": return "('[' || " + Args(f, 1) + " || ']')";
                case "CONCAT": return "(" + string.Join(" || ", f.Parameters.Select(p => "ifnull(" + Emit(p) + ", '')")) + ")";
                case "ABS": case "MIN": case "MAX": case "SUM": case "AVG": case "COUNT": case "UPPER": case "LOWER": case "COALESCE": case "NULLIF":
                    return null;
            }
            if (_s.IsScalarFunction(f.FunctionName.Value))
                return Quote(_s.ScalarFunctionSqlName(f.FunctionName.Value)) + "(" + string.Join(", ", f.Parameters.Select(Emit)) + ")";
            return null;
        }

        /// <summary>A literal or variable argument's value as text, known at translation time.</summary>
        public string Const(ScalarExpression e)
        {
            switch (e)
            {
                case StringLiteral s: return s.Value;
                case IntegerLiteral i: return i.Value;
                case VariableReference v: return Values.ToText(_f?.Get(v.Name));
                case ParenthesisExpression p: return Const(p.Expression);
            }
            return null;
        }

        // ---- statements ----

        string Query(QuerySpecification q)
        {
            string limit = null;
            if (q.TopRowFilter != null)
            {
                // TOP n PERCENT sets no LIMIT here, so every row comes back, unlike SQL Server,
                // which returns that share of the rows. WITH TIES is never read either, so a plain
                // LIMIT n drops the rows that tie with the last one, which SQL Server keeps.
                if (!q.TopRowFilter.Percent) limit = Emit(q.TopRowFilter.Expression);
                for (int i = q.TopRowFilter.FirstTokenIndex; i <= q.TopRowFilter.LastTokenIndex; i++) _skip.Add(i);
            }
            if (SkipInto != null && SkipInto.FirstTokenIndex >= q.FirstTokenIndex && SkipInto.LastTokenIndex <= q.LastTokenIndex)
            {
                // INTO name: written by the caller as CREATE TABLE; here its tokens go.
                int k = SkipInto.FirstTokenIndex - 1;
                while (k > q.FirstTokenIndex && _tokens[k].TokenType != TSqlTokenType.Into) k--;
                for (int i = k; i <= SkipInto.LastTokenIndex; i++) _skip.Add(i);
            }
            // The FOR XML / FOR JSON clause is only dropped, so the rows come back as ordinary
            // rows, unlike SQL Server, which returns them as one XML or JSON value.
            if (q.ForClause != null) for (int i = q.ForClause.FirstTokenIndex; i <= q.ForClause.LastTokenIndex; i++) _skip.Add(i);
            if (q.OrderByClause != null)
                foreach (var o in q.OrderByClause.OrderByElements)
                {
                    // ORDER BY a name of the select list: SQL Server takes that column, also where a joined table has one of the name
                    if (!(o.Expression is ColumnReferenceExpression oc) || oc.MultiPartIdentifier?.Count != 1) continue;
                    string name = oc.MultiPartIdentifier.Identifiers[0].Value;
                    var els = q.SelectElements.OfType<SelectScalarExpression>().ToList();
                    if (els.Any(e => e.ColumnName?.Value != null && e.ColumnName.Value.Equals(name, StringComparison.OrdinalIgnoreCase))) continue;
                    var col = els.Select(e => e.ColumnName == null ? e.Expression as ColumnReferenceExpression : null)
                                 .FirstOrDefault(c => c?.MultiPartIdentifier?.Count > 1 && c.MultiPartIdentifier.Identifiers.Last().Value.Equals(name, StringComparison.OrdinalIgnoreCase));
                    if (col != null) _instead[oc] = Special(col);
                }
            var sb = new StringBuilder();
            int last = q.LastTokenIndex;
            EmitRange(q.FirstTokenIndex, last, q, sb);
            string s = sb.ToString();
            if (q.ForClause != null)
            {
                // FOR XML ... skip the "FOR" keyword too
                int k = s.LastIndexOf("FOR", StringComparison.OrdinalIgnoreCase);
                if (k > 0 && s.Substring(k).Trim().Equals("FOR", StringComparison.OrdinalIgnoreCase)) s = s.Substring(0, k);
            }
            if (limit != null) s = q == _root ? s + " LIMIT " + limit : "SELECT * FROM (" + s + " LIMIT " + limit + ")";
            return s;
        }

        /// <summary>A value going into a datetime, uniqueidentifier or bit column, in the form the column keeps (a string into bit as SQL Server converts it).</summary>
        string Stored(SqlType t, string expr) =>
            t != null && (t.Kind == SqlKind.DateTime || t.Kind == SqlKind.Guid || t.Kind == SqlKind.Bit) ? "tsql_convert('" + t + "', " + expr + ", NULL)" : expr;

        Dictionary<string, SqlType> TypesOf(TableReference target)
        {
            if (!(target is NamedTableReference n) || n.SchemaObject.SchemaIdentifier?.Value?.Equals("sys", StringComparison.OrdinalIgnoreCase) == true) return null;
            try { return _s.Catalog.ColumnTypes(n.SchemaObject.BaseIdentifier.Value); } catch { return null; }
        }

        string Insert(InsertSpecification ins)
        {
            var sb = new StringBuilder("INSERT INTO ");
            EmitNode(ins.Target, sb);
            var cols = ins.Columns.Select(c => c.MultiPartIdentifier.Identifiers.Last().Value).ToList();
            if (cols.Count > 0) sb.Append(" (").Append(string.Join(", ", cols.Select(Quote))).Append(')');
            sb.Append(' ');
            if (ins.InsertSource is ValuesInsertSource vs && vs.IsDefaultValues) sb.Append("DEFAULT VALUES");
            else if (ins.InsertSource is ValuesInsertSource v)
            {
                var types = TypesOf(ins.Target);
                if (cols.Count == 0 && types != null) cols = _s.Catalog.ColumnNames(((NamedTableReference)ins.Target).SchemaObject.BaseIdentifier.Value);
                sb.Append("VALUES ").Append(string.Join(", ", v.RowValues.Select(row =>
                    "(" + string.Join(", ", row.ColumnValues.Select((e, i) => Stored(types != null && i < cols.Count && types.TryGetValue(cols[i], out var t) ? t : null, Emit(e)))) + ")")));
            }
            else EmitNode(ins.InsertSource, sb);
            return sb.ToString();
        }

        public TableReference FindTarget(FromClause from, TableReference target, out string alias)
        {
            alias = null;
            string tname = target is NamedTableReference nt ? nt.SchemaObject.BaseIdentifier.Value : null;
            if (tname == null || from == null) return null;
            NamedTableReference byName = null;
            foreach (var t in Flatten(from.TableReferences))
            {
                if (t is NamedTableReference n)
                {
                    if (n.Alias != null && n.Alias.Value.Equals(tname, StringComparison.OrdinalIgnoreCase)) { alias = n.Alias.Value; return n; }
                    if (byName == null && n.SchemaObject.BaseIdentifier.Value.Equals(tname, StringComparison.OrdinalIgnoreCase)) byName = n;
                }
            }
            if (byName != null) alias = byName.Alias?.Value ?? byName.SchemaObject.BaseIdentifier.Value;
            return byName;
        }

        static IEnumerable<TableReference> Flatten(IEnumerable<TableReference> refs)
        {
            foreach (var r in refs)
            {
                if (r is JoinTableReference j) { foreach (var x in Flatten(new[] { j.FirstTableReference, j.SecondTableReference })) yield return x; }
                else if (r is JoinParenthesisTableReference p) { foreach (var x in Flatten(new[] { p.Join })) yield return x; }
                else yield return r;
            }
        }

        string SetClauses(IList<SetClause> sets, TableReference target)
        {
            var types = TypesOf(target);
            var parts = new List<string>();
            foreach (var sc in sets)
            {
                if (sc is AssignmentSetClause a)
                {
                    if (a.Column != null)
                    {
                        string col = Quote(a.Column.MultiPartIdentifier.Identifiers.Last().Value);
                        string val = a.AssignmentKind == AssignmentKind.Equals ? Emit(a.NewValue) : BinaryOp(a.AssignmentKind, col, Emit(a.NewValue));
                        parts.Add(col + " = " + Stored(types != null && types.TryGetValue(a.Column.MultiPartIdentifier.Identifiers.Last().Value, out var t) ? t : null, val));
                    }
                    else throw new SqlError(40000, "The stand-in does not run SET @variable inside UPDATE.");
                }
                else throw new SqlError(40000, "The stand-in does not run this UPDATE SET form.");
            }
            return string.Join(", ", parts);
        }

        string Update(UpdateSpecification u)
        {
            var realTarget = u.FromClause != null ? (FindTarget(u.FromClause, u.Target, out _) ?? u.Target) : u.Target;
            string where = u.WhereClause?.SearchCondition != null ? Emit(u.WhereClause.SearchCondition) : null;
            // PERCENT is not checked for UPDATE or DELETE, so TOP (10) PERCENT changes at most 10
            // rows here, unlike SQL Server, which changes 10 percent of the matching rows.
            string limit = u.TopRowFilter != null ? Emit(u.TopRowFilter.Expression) : null;
            if (u.FromClause == null)
            {
                string target = Emit(u.Target);
                string s = "UPDATE " + target + " SET " + SetClauses(u.SetClauses, realTarget) + (where != null ? " WHERE " + where : "");
                if (limit != null) s = "UPDATE " + target + " SET " + SetClauses(u.SetClauses, realTarget) + " WHERE rowid IN (SELECT rowid FROM " + target + (where != null ? " WHERE " + where : "") + " LIMIT " + limit + ")";
                return s;
            }
            var t = FindTarget(u.FromClause, u.Target, out string alias) as NamedTableReference;
            string from = string.Join(", ", u.FromClause.TableReferences.Select(Emit));
            if (t == null)   // the target is not among the FROM tables: SQLite's UPDATE ... FROM means the same
                return "UPDATE " + Emit(u.Target) + " SET " + SetClauses(u.SetClauses, realTarget) + " FROM " + from + (where != null ? " WHERE " + where : "");
            (_ownerAlias, _ownerColumns) = (alias, TypesOf(t));
            try
            {
                where = u.WhereClause?.SearchCondition != null ? Emit(u.WhereClause.SearchCondition) : null;
                return "UPDATE " + TableName(t.SchemaObject) + " AS \"__u\" SET " + SetClauses(u.SetClauses, realTarget) + " FROM " + from +
                       " WHERE \"__u\".rowid = " + Quote(alias) + ".rowid" + (where != null ? " AND (" + where + ")" : "");
            }
            finally { (_ownerAlias, _ownerColumns) = (null, null); }
        }

        string Delete(DeleteSpecification d)
        {
            string where = d.WhereClause?.SearchCondition != null ? Emit(d.WhereClause.SearchCondition) : null;
            if (d.FromClause == null)
            {
                string target = Emit(d.Target);
                if (d.TopRowFilter != null)
                    return "DELETE FROM " + target + " WHERE rowid IN (SELECT rowid FROM " + target + (where != null ? " WHERE " + where : "") + " LIMIT " + Emit(d.TopRowFilter.Expression) + ")";
                return "DELETE FROM " + target + (where != null ? " WHERE " + where : "");
            }
            var t = FindTarget(d.FromClause, d.Target, out string alias) as NamedTableReference;
            string from = string.Join(", ", d.FromClause.TableReferences.Select(Emit));
            if (t == null && d.Target is NamedTableReference dt)
            {
                string tn = TableName(dt.SchemaObject);
                return "DELETE FROM " + tn + " WHERE rowid IN (SELECT " + tn + ".rowid FROM " + tn + ", " + from + (where != null ? " WHERE " + where : "") + ")";
            }
            return "DELETE FROM " + TableName(t.SchemaObject) + " WHERE rowid IN (SELECT " + Quote(alias) + ".rowid FROM " + from + (where != null ? " WHERE " + where : "") + ")";
        }
    }
}
