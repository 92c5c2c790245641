// Stand-in for SQL Server: value conversions between T-SQL types, SQLite storage and the TDS side,
// and the T-SQL built-in functions that SQLite lacks (registered on each SQLite connection).
// Storage: integers and bits as INTEGER, decimal/money/float as REAL, datetime as TEXT
// 'yyyy-MM-dd HH:mm:ss.fff', uniqueidentifier as upper-case TEXT, binary as BLOB.
using System;
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn
{
    public static class Values
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";
        static readonly Regex DateLike = new Regex(@"^\d{4}-\d{2}-\d{2}( \d{2}:\d{2}(:\d{2}(\.\d{1,7})?)?)?$", RegexOptions.Compiled);

        public static bool LooksLikeDate(object v) => v is string s && DateLike.IsMatch(s);

        /// <summary>A CLR value (from TDS or C#) as SQLite stores it.</summary>
        public static object ToDb(object v)
        {
            switch (v)
            {
                case null: return null;
                case DBNull _: return null;
                case bool b: return b ? 1L : 0L;
                case DateTime d: return d.ToString(DateFormat, Inv);
                case Guid g: return g.ToString("D").ToUpperInvariant();
                case decimal m: return (double)m;
                case float f: return (double)f;
                case int i: return (long)i;
                case short s: return (long)s;
                case byte y: return (long)y;
                default: return v;
            }
        }

        /// <summary>Converts a stored value to what a column or variable of type <paramref name="t"/> holds in SQLite.</summary>
        public static object ToType(SqlType t, object v, int style = -1)
        {
            if (v == null || v is DBNull) return null;
            if (t == null) return ToDb(v);
            v = ToDb(v);
            try
            {
                switch (t.Kind)
                {
                    case SqlKind.Int: case SqlKind.BigInt: case SqlKind.SmallInt: case SqlKind.TinyInt:
                        // Integer kinds are not range-checked here, so CAST(300 AS tinyint) gives
                        // 300 in this stub, unlike SQL Server, which raises an arithmetic overflow
                        // error.
                        if (v is long) return v;
                        if (v is double dd) return (long)Math.Truncate(dd);
                        if (v is string si)
                        {
                            si = si.Trim();
                            if (si.Length == 0) return 0L;   // CAST('' AS int) is 0
                            if (long.TryParse(si, NumberStyles.Integer, Inv, out long l)) return l;
                            throw new SqlError(245, "Conversion failed when converting the varchar value '" + si + "' to data type int.");
                        }
                        break;
                    case SqlKind.Bit:
                        if (v is long lb) return lb != 0 ? 1L : 0L;
                        if (v is double db) return db != 0 ? 1L : 0L;
                        if (v is string sb)
                        {
                            sb = sb.Trim();
                            if (sb.Equals("true", StringComparison.OrdinalIgnoreCase)) return 1L;
                            if (sb.Equals("false", StringComparison.OrdinalIgnoreCase)) return 0L;
                            if (double.TryParse(sb, NumberStyles.Float, Inv, out double x)) return x != 0 ? 1L : 0L;
                            throw new SqlError(245, "Conversion failed when converting the varchar value '" + sb + "' to data type bit.");
                        }
                        break;
                    case SqlKind.Decimal: case SqlKind.Money: case SqlKind.Float: case SqlKind.Real:
                        {
                            double d;
                            if (v is long ln) d = ln;
                            else if (v is double dv) d = dv;
                            else if (v is string sd)
                            {
                                if (!double.TryParse(sd.Trim(), NumberStyles.Float, Inv, out d))
                                    throw new SqlError(8114, "Error converting data type varchar to " + t + ".");
                            }
                            else break;
                            // Decimals are only rounded to the scale here and stay doubles, with
                            // no precision check, unlike SQL Server, which keeps exact decimals
                            // and raises an arithmetic overflow when the digits exceed the
                            // precision.
                            if (t.Kind == SqlKind.Decimal) d = Math.Round(d, Math.Min(15, (int)t.Scale), MidpointRounding.AwayFromZero);
                            if (t.Kind == SqlKind.Money) d = Math.Round(d, 4, MidpointRounding.AwayFromZero);
                            if (t.Kind == SqlKind.Real) d = (float)d;
                            return d;
                        }
                    case SqlKind.DateTime:
                        {
                            var dt = ParseDate(v, style);
                            // Datetimes keep whole milliseconds in this stub, unlike SQL Server's
                            // datetime, which rounds them to .000, .003 or .007.
                            return dt?.ToString(DateFormat, Inv);
                        }
                    case SqlKind.NVarChar:
                        {
                            string s = ToText(v, style);
                            int max = t.Length > 0 ? t.Length : (t.Length == 0 ? 30 : int.MaxValue);
                            if (s.Length > max) s = s.Substring(0, max);
                            return s;
                        }
                    case SqlKind.VarBinary:
                        if (v is byte[]) return v;
                        // Text becomes UTF-8 bytes and a long its 8 bytes in machine order here,
                        // unlike SQL Server, which uses code-page bytes for varchar, UTF-16 for
                        // nvarchar, and big-endian bytes of the type's size for an int, so CAST(1
                        // AS varbinary) is 0x00000001.
                        if (v is string sv) return Encoding.UTF8.GetBytes(sv);
                        if (v is long lv) return BitConverter.GetBytes(lv);
                        break;
                    case SqlKind.Guid:
                        if (v is string sg && Guid.TryParse(sg, out Guid g)) return g.ToString("D").ToUpperInvariant();
                        if (v is byte[] bg && bg.Length == 16) return new Guid(bg).ToString("D").ToUpperInvariant();
                        throw new SqlError(8169, "Conversion failed when converting from a character string to uniqueidentifier.");
                }
            }
            catch (SqlError) { throw; }
            catch (Exception e) { throw new SqlError(8114, "Error converting value to " + t + ": " + e.Message); }
            return v;
        }

        /// <summary>A stored value as text the way CONVERT(varchar, x[, style]) writes it.</summary>
        public static string ToText(object v, int style = -1)
        {
            switch (v)
            {
                case null: return null;
                case string s:
                    if (style >= 0 && LooksLikeDate(s)) return FormatDate(ParseDate(s, -1).Value, style);
                    return s;
                case double d:
                    if (d == Math.Truncate(d) && Math.Abs(d) < 1e15) return ((long)d).ToString(Inv) + (style == -2 ? "" : "");
                    // A decimal(5,2) 1.50, kept as a double, writes as 1.5 here, and floats get up
                    // to 12 fixed decimals, unlike SQL Server, which writes 1.50 and by default
                    // gives floats at most six digits, in scientific form when needed.
                    return d.ToString("0.############", Inv);
                case long l: return l.ToString(Inv);
                case byte[] b: return Encoding.UTF8.GetString(b);
                default: return Convert.ToString(v, Inv);
            }
        }

        public static string FormatDate(DateTime d, int style)
        {
            switch (style)
            {
                case 101: return d.ToString("MM/dd/yyyy", Inv);
                case 102: return d.ToString("yyyy.MM.dd", Inv);
                case 103: return d.ToString("dd/MM/yyyy", Inv);
                case 104: return d.ToString("dd.MM.yyyy", Inv);
                case 105: return d.ToString("dd-MM-yyyy", Inv);
                case 108: return d.ToString("HH:mm:ss", Inv);
                case 110: return d.ToString("MM-dd-yyyy", Inv);
                case 111: return d.ToString("yyyy/MM/dd", Inv);
                case 112: return d.ToString("yyyyMMdd", Inv);
                case 120: case 20: return d.ToString("yyyy-MM-dd HH:mm:ss", Inv);
                // Style 126 puts a space between date and time here, unlike SQL Server, which
                // writes a T.
                case 121: case 21: case 126: return d.ToString(DateFormat, Inv);
                case 1: return d.ToString("MM/dd/yy", Inv);
                case 3: return d.ToString("dd/MM/yy", Inv);
                case 4: return d.ToString("dd.MM.yy", Inv);
                // Day and hour are not padded here, so day 5 and hour 9 come out one character
                // wide, unlike SQL Server's default style, which pads both to two places with
                // spaces.
                default: return d.ToString("MMM d yyyy h:mmtt", Inv);
            }
        }

        static readonly string[] DateFormats = {
            "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyyMMdd", "yyyyMMdd HH:mm:ss",
            "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "MM/dd/yyyy", "MM/dd/yyyy HH:mm:ss", "M/d/yyyy", "M/d/yyyy H:mm:ss", "yyyy.MM.dd", "yyyy/MM/dd" };

        public static DateTime? ParseDate(object v, int style)
        {
            switch (v)
            {
                case null: return null;
                case DateTime d: return d;
                case double x: return new DateTime(1900, 1, 1).AddDays(x);
                case long l: return new DateTime(1900, 1, 1).AddDays(l);
                case string s:
                    s = s.Trim();
                    if (s.Length == 0) return new DateTime(1900, 1, 1);   // as SQL Server reads ''
                    if (style == 103 || style == 3)
                        if (DateTime.TryParseExact(s, new[] { "dd/MM/yyyy", "d/M/yyyy", "dd/MM/yyyy HH:mm:ss", "dd/MM/yy" }, Inv, DateTimeStyles.None, out DateTime a)) return a;
                    if (style == 104 || style == 4)
                        if (DateTime.TryParseExact(s, new[] { "dd.MM.yyyy", "d.M.yyyy", "dd.MM.yyyy HH:mm:ss", "dd.MM.yy" }, Inv, DateTimeStyles.None, out DateTime b)) return b;
                    if (style == 105)
                        if (DateTime.TryParseExact(s, new[] { "dd-MM-yyyy", "d-M-yyyy" }, Inv, DateTimeStyles.None, out DateTime c)) return c;
                    if (DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.None, out DateTime r)) return r;
                    if (DateTime.TryParseExact(s, new[] { "dd.MM.yyyy", "dd.MM.yyyy HH:mm:ss", "dd/MM/yyyy" }, Inv, DateTimeStyles.None, out DateTime e)) return e;
                    if (DateTime.TryParse(s, Inv, DateTimeStyles.None, out DateTime f)) return f;
                    throw new SqlError(241, "Conversion failed when converting date and/or time from character string.");
            }
            throw new SqlError(241, "Conversion failed when converting date and/or time.");
        }

        /// <summary>A stored value as the CLR value the TDS writer sends for type <paramref name="t"/>.</summary>
        public static object FromDb(SqlType t, object v)
        {
            if (v == null || v is DBNull) return null;
            switch (t.Kind)
            {
                case SqlKind.Int: case SqlKind.BigInt: case SqlKind.SmallInt: case SqlKind.TinyInt:
                    return Convert.ToInt64(ToType(new SqlType(SqlKind.BigInt), v));
                case SqlKind.Bit: return Convert.ToInt64(ToType(t, v)) != 0;
                case SqlKind.Decimal: case SqlKind.Money:
                    {
                        if (v is long whole) return (decimal)whole;   // an integer keeps all its digits
                        object x = ToType(new SqlType(SqlKind.Float), v);
                        double d = Convert.ToDouble(x);
                        if (double.IsNaN(d) || double.IsInfinity(d)) return 0m;
                        if (Math.Abs(d) > 7.9e27) return d > 0 ? decimal.MaxValue : decimal.MinValue;
                        return Math.Round((decimal)d, t.Kind == SqlKind.Money ? 4 : Math.Min(28, (int)t.Scale), MidpointRounding.AwayFromZero);
                    }
                case SqlKind.Float: case SqlKind.Real: return Convert.ToDouble(ToType(new SqlType(SqlKind.Float), v));
                case SqlKind.DateTime: return ParseDate(v, -1);
                case SqlKind.Guid:
                    if (v is byte[] b && b.Length == 16) return new Guid(b);
                    return Guid.Parse(Convert.ToString(v, Inv));
                case SqlKind.NVarChar: return ToText(v);
                case SqlKind.VarBinary:
                    if (v is byte[]) return v;
                    if (v is string s) return Encoding.UTF8.GetBytes(s);
                    return BitConverter.GetBytes(Convert.ToInt64(v));
            }
            return v;
        }

        static double? Num(object v)
        {
            switch (v)
            {
                case null: return null;
                case long l: return l;
                case double d: return d;
                case string s:
                    if (double.TryParse(s.Trim(), NumberStyles.Float, Inv, out double x)) return x;
                    throw new SqlError(245, "Conversion failed when converting the varchar value '" + s + "' to data type int.");
                default: return Convert.ToDouble(v, Inv);
            }
        }

        static object NumResult(double d, object a, object b)
        {
            if ((a is long || a is string) && (b is long || b is string) && d == Math.Truncate(d) && Math.Abs(d) < 9e18 && !(a is string && b is string)) return (long)d;
            return d;
        }

        static string Part(string p)
        {
            p = (p ?? "").Trim().ToLowerInvariant();
            switch (p)
            {
                case "yy": case "yyyy": case "year": return "year";
                case "qq": case "q": case "quarter": return "quarter";
                case "mm": case "m": case "month": return "month";
                case "dy": case "y": case "dayofyear": return "dayofyear";
                case "dd": case "d": case "day": return "day";
                case "wk": case "ww": case "week": return "week";
                case "dw": case "w": case "weekday": return "weekday";
                case "hh": case "hour": return "hour";
                case "mi": case "n": case "minute": return "minute";
                case "ss": case "s": case "second": return "second";
                case "ms": case "millisecond": return "millisecond";
            }
            return p;
        }

        static readonly System.Collections.Concurrent.ConcurrentDictionary<string, Regex> LikeCache = new System.Collections.Concurrent.ConcurrentDictionary<string, Regex>();

        /// <summary>T-SQL LIKE: case-insensitive for all letters, with [ ] character sets.</summary>
        public static bool Like(object value, object pattern, string escape)
        {
            string v = ToText(value), p = ToText(pattern);
            var re = LikeCache.GetOrAdd((escape ?? "") + "\u0001" + p, _ =>
            {
                string body = escape == null ? LikeToRegex(p) : LikeToRegexEscaped(p, escape[0]);
                return new Regex("^" + body + "$", RegexOptions.IgnoreCase | RegexOptions.Singleline | RegexOptions.CultureInvariant);
            });
            if (LikeCache.Count > 5000) LikeCache.Clear();
            return re.IsMatch(v.TrimEnd(' ')) || re.IsMatch(v);
        }

        static string LikeToRegexEscaped(string p, char esc)
        {
            var sb = new StringBuilder();
            for (int i = 0; i < p.Length; i++)
            {
                if (p[i] == esc && i + 1 < p.Length) { sb.Append(Regex.Escape(p[i + 1].ToString())); i++; }
                else sb.Append(LikeToRegex(p[i].ToString()));
            }
            return sb.ToString();
        }

        public static void Register(SqliteConnection c)
        {
            // like(pattern, value[, escape]) as SQLite calls it for "value LIKE pattern"
            c.CreateFunction("like", (object p, object v) => p == null || v == null ? (long?)null : Like(v, p, null) ? 1L : 0L, true);
            c.CreateFunction("like", (object p, object v, string e) => p == null || v == null ? (long?)null : Like(v, p, e) ? 1L : 0L, true);
            c.CreateCollation("NOCASE", (x, y) => string.Compare(x.TrimEnd(' '), y.TrimEnd(' '), StringComparison.OrdinalIgnoreCase));
            c.CreateFunction("tsql_add", (object a, object b) =>
            {
                if (a == null || b == null) return null;
                if (a is string sa && b is string sb) return sa + sb;
                if (a is byte[] ba && b is byte[] bb) { var r = new byte[ba.Length + bb.Length]; ba.CopyTo(r, 0); bb.CopyTo(r, ba.Length); return r; }
                if (LooksLikeDate(a) && !(b is string)) return ParseDate(a, -1).Value.AddDays(Num(b).Value).ToString(DateFormat, Inv);
                if (a is long la && b is long lb) return la + lb;   // exact beyond a double's 53 bits (packed keys)
                return NumResult(Num(a).Value + Num(b).Value, a, b);
            }, true);
            c.CreateFunction("tsql_sub", (object a, object b) =>
            {
                if (a == null || b == null) return null;
                // Two datetimes subtract to a number of days here, unlike SQL Server, which
                // returns a datetime counted from 1900-01-01.
                if (LooksLikeDate(a) && LooksLikeDate(b)) return (ParseDate(a, -1).Value - ParseDate(b, -1).Value).TotalDays;
                if (LooksLikeDate(a)) return ParseDate(a, -1).Value.AddDays(-Num(b).Value).ToString(DateFormat, Inv);
                if (a is long la && b is long lb) return la - lb;
                return NumResult(Num(a).Value - Num(b).Value, a, b);
            }, true);
            // a string compared with a kept datetime: SQL Server converts the string to datetime
            c.CreateFunction("tsql_asdate", (object kept, string lit) =>
            {
                if (!(kept is string k) || !DateTime.TryParseExact(k, DateFormat, Inv, DateTimeStyles.None, out _)) return lit;
                try { return ParseDate(lit, -1).Value.ToString(DateFormat, Inv); } catch (SqlError) { return lit; }
            }, true);
            c.CreateFunction("tsql_now", () => DateTime.Now.ToString(DateFormat, Inv), false);
            c.CreateFunction("tsql_newid", () => Guid.NewGuid().ToString("D").ToUpperInvariant(), false);
            c.CreateFunction("tsql_convert", (string type, object v, object style) =>
                ToType(SqlType.FromName(type) ?? new SqlType(SqlKind.NVarChar, -1), v, style == null ? -1 : Convert.ToInt32(style)), true);
            c.CreateFunction("tsql_len", (object v) => v == null ? (long?)null : ToText(v).TrimEnd(' ').Length, true);
            // Every non-binary value counts two bytes per character here, unlike SQL Server, where
            // varchar counts one byte per character and an int is 4 bytes whatever its digits.
            c.CreateFunction("tsql_datalength", (object v) => v == null ? (long?)null : v is byte[] b ? b.Length : ToText(v).Length * 2L, true);
            c.CreateFunction("tsql_charindex", (object find, object s, object start) =>
            {
                if (find == null || s == null) return (long?)null;
                string f = ToText(find), t = ToText(s);
                int st = start == null ? 0 : Math.Max(0, Convert.ToInt32(start) - 1);
                if (st > t.Length) return 0L;
                return t.IndexOf(f, st, StringComparison.OrdinalIgnoreCase) + 1L;
            }, true);
            c.CreateFunction("tsql_left", (object s, object n) =>
            {
                if (s == null || n == null) return null;
                string t = ToText(s); int k = Convert.ToInt32(n);
                // A negative length gives an empty string here for LEFT, RIGHT and SUBSTRING,
                // unlike SQL Server, which raises an invalid length error.
                return k >= t.Length ? t : t.Substring(0, Math.Max(0, k));
            }, true);
            c.CreateFunction("tsql_right", (object s, object n) =>
            {
                if (s == null || n == null) return null;
                string t = ToText(s); int k = Convert.ToInt32(n);
                return k >= t.Length ? t : t.Substring(t.Length - Math.Max(0, k));
            }, true);
            c.CreateFunction("tsql_substring", (object s, object st, object n) =>
            {
                if (s == null || st == null || n == null) return null;
                string t = ToText(s); long a = Convert.ToInt64(st) - 1, e = a + Convert.ToInt64(n);
                if (a < 0) a = 0; if (e > t.Length) e = t.Length;
                return e <= a ? "" : t.Substring((int)a, (int)(e - a));
            }, true);
            c.CreateFunction("upper", (object s) => s == null ? null : ToText(s).ToUpperInvariant(), true);
            c.CreateFunction("lower", (object s) => s == null ? null : ToText(s).ToLowerInvariant(), true);
            c.CreateFunction("tsql_ltrim", (object s) => s == null ? null : ToText(s).TrimStart(' '), true);
            c.CreateFunction("tsql_rtrim", (object s) => s == null ? null : ToText(s).TrimEnd(' '), true);
            c.CreateFunction("tsql_replace", (object s, object a, object b) =>
                s == null || a == null || b == null ? null : ToText(a).Length == 0 ? ToText(s) : Regex.Replace(ToText(s), Regex.Escape(ToText(a)), ToText(b).Replace("$", "$$"), RegexOptions.IgnoreCase), true);
            // A negative count gives an empty string here for REPLICATE and SPACE, unlike SQL
            // Server, which returns NULL.
            c.CreateFunction("tsql_replicate", (object s, object n) =>
                s == null || n == null ? null : new StringBuilder().Insert(0, ToText(s), Math.Max(0, Convert.ToInt32(n))).ToString(), true);
            c.CreateFunction("tsql_space", (object n) => n == null ? null : new string(' ', Math.Max(0, Convert.ToInt32(n))), true);
            c.CreateFunction("tsql_stuff", (object s, object st, object n, object r) =>
            {
                if (s == null || st == null || n == null) return null;
                string t = ToText(s); int a = Convert.ToInt32(st) - 1, k = Convert.ToInt32(n);
                if (a < 0 || a > t.Length) return null;
                return t.Substring(0, a) + ToText(r ?? "") + (a + k < t.Length ? t.Substring(a + k) : "");
            }, true);
            c.CreateFunction("tsql_reverse", (object s) => { if (s == null) return null; var a = ToText(s).ToCharArray(); Array.Reverse(a); return new string(a); }, true);
            // Only text that parses as a float counts as numeric here, unlike SQL Server's
            // ISNUMERIC, which also returns 1 for a lone currency symbol such as '$'.
            c.CreateFunction("tsql_isnumeric", (object s) =>
                s == null ? 0L : s is long || s is double ? 1L : double.TryParse(ToText(s).Trim(), NumberStyles.Float, Inv, out _) ? 1L : 0L, true);
            // ParseDate reads an empty string as 1900-01-01, so ISDATE('') gives 1 here, unlike
            // SQL Server, which gives 0.
            c.CreateFunction("tsql_isdate", (object s) => { try { return s != null && ParseDate(s, -1) != null ? 1L : 0L; } catch { return 0L; } }, true);
            c.CreateFunction("tsql_round", (object x, object n, object f) =>
            {
                if (x == null || n == null) return null;
                double d = Num(x).Value; int k = Convert.ToInt32(n);
                double p = Math.Pow(10, k);
                double r = f != null && Convert.ToInt32(f) != 0 ? Math.Truncate(d * p) / p : Math.Round(d * p, MidpointRounding.AwayFromZero) / p;
                return x is long ? (object)(long)r : r;
            }, true);
            c.CreateFunction("tsql_floor", (object x) => x == null ? null : x is long ? x : (object)Math.Floor(Num(x).Value), true);
            c.CreateFunction("tsql_ceiling", (object x) => x == null ? null : x is long ? x : (object)Math.Ceiling(Num(x).Value), true);
            c.CreateFunction("tsql_power", (object x, object y) => x == null || y == null ? (double?)null : Math.Pow(Num(x).Value, Num(y).Value), true);
            c.CreateFunction("tsql_sqrt", (object x) => x == null ? (double?)null : Math.Sqrt(Num(x).Value), true);
            c.CreateFunction("tsql_sign", (object x) => x == null ? (long?)null : Math.Sign(Num(x).Value), true);
            c.CreateFunction("tsql_str", (object x, object len, object dec) =>
            {
                if (x == null) return null;
                int l = len == null ? 10 : Convert.ToInt32(len), k = dec == null ? 0 : Convert.ToInt32(dec);
                string s = Math.Round(Num(x).Value, k, MidpointRounding.AwayFromZero).ToString("F" + k, Inv);
                return s.Length > l ? new string('*', l) : s.PadLeft(l);
            }, true);
            c.CreateFunction("tsql_datepart", (string part, object d) =>
            {
                if (d == null) return (long?)null;
                var t = ParseDate(d, -1).Value;
                switch (Part(part))
                {
                    case "year": return t.Year;
                    case "quarter": return (t.Month - 1) / 3 + 1;
                    case "month": return t.Month;
                    case "dayofyear": return t.DayOfYear;
                    case "day": return t.Day;
                    // Week and weekday always count from Sunday here, unlike SQL Server, where
                    // they follow SET DATEFIRST.
                    case "week": return CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(t, CalendarWeekRule.FirstDay, DayOfWeek.Sunday);
                    case "weekday": return (int)t.DayOfWeek + 1;
                    case "hour": return t.Hour;
                    case "minute": return t.Minute;
                    case "second": return t.Second;
                    case "millisecond": return t.Millisecond;
                }
                throw new SqlError(155, "'" + part + "' is not a recognized datepart option.");
            }, true);
            c.CreateFunction("tsql_datename", (string part, object d) =>
            {
                if (d == null) return null;
                var t = ParseDate(d, -1).Value;
                switch (Part(part))
                {
                    case "month": return t.ToString("MMMM", Inv);
                    case "weekday": return t.DayOfWeek.ToString();
                    // DatePart knows only year, day, hour, minute and second, so DATENAME of
                    // quarter, week or another part gives '0' here, unlike SQL Server, which gives
                    // that part's number.
                    default: return ToText(Convert.ToInt64(0 + DatePart(part, t)));
                }
            }, true);
            c.CreateFunction("tsql_dateadd", (string part, object n, object d) =>
            {
                if (d == null || n == null) return null;
                var t = ParseDate(d, -1).Value; double k = Num(n).Value; int ki = (int)Math.Truncate(k);
                switch (Part(part))
                {
                    case "year": t = t.AddYears(ki); break;
                    case "quarter": t = t.AddMonths(3 * ki); break;
                    case "month": t = t.AddMonths(ki); break;
                    case "day": case "dayofyear": case "weekday": t = t.AddDays(ki); break;
                    case "week": t = t.AddDays(7 * ki); break;
                    case "hour": t = t.AddHours(ki); break;
                    case "minute": t = t.AddMinutes(ki); break;
                    case "second": t = t.AddSeconds(ki); break;
                    case "millisecond": t = t.AddMilliseconds(ki); break;
                    default: throw new SqlError(155, "'" + part + "' is not a recognized dateadd option.");
                }
                return t.ToString(DateFormat, Inv);
            }, true);
            c.CreateFunction("tsql_datediff", (string part, object a, object b) =>
            {
                if (a == null || b == null) return (long?)null;
                var x = ParseDate(a, -1).Value; var y = ParseDate(b, -1).Value;
                switch (Part(part))
                {
                    case "year": return y.Year - x.Year;
                    case "quarter": return (y.Year - x.Year) * 4 + (y.Month - 1) / 3 - (x.Month - 1) / 3;
                    case "month": return (y.Year - x.Year) * 12 + y.Month - x.Month;
                    case "day": case "dayofyear": case "weekday": return (long)(y.Date - x.Date).TotalDays;
                    case "week": return (long)((y.Date.AddDays(-(int)y.DayOfWeek) - x.Date.AddDays(-(int)x.DayOfWeek)).TotalDays / 7);
                    case "hour": return (long)(Trunc(y, TimeSpan.TicksPerHour) - Trunc(x, TimeSpan.TicksPerHour)) / TimeSpan.TicksPerHour;
                    case "minute": return (long)(Trunc(y, TimeSpan.TicksPerMinute) - Trunc(x, TimeSpan.TicksPerMinute)) / TimeSpan.TicksPerMinute;
                    case "second": return (long)(Trunc(y, TimeSpan.TicksPerSecond) - Trunc(x, TimeSpan.TicksPerSecond)) / TimeSpan.TicksPerSecond;
                    case "millisecond": return (long)(y - x).TotalMilliseconds;
                }
                throw new SqlError(155, "'" + part + "' is not a recognized datediff option.");
            }, true);
            c.CreateFunction("tsql_patindex", (object p, object s) =>
            {
                if (p == null || s == null) return (long?)null;
                var m = Regex.Match(ToText(s), LikeToRegex(ToText(p)), RegexOptions.IgnoreCase | RegexOptions.Singleline);
                return m.Success ? m.Index + 1 : 0;
            }, true);
            c.CreateFunction("tsql_typename", (string decl) => TypeName(decl), true);
            c.CreateFunction("tsql_typelen", (string decl) => { var t = SqlType.FromName(decl); return t == null ? (long?)null : (t.Kind == SqlKind.NVarChar || t.Kind == SqlKind.VarBinary) ? t.Length : (long?)null; }, true);
            c.CreateFunction("tsql_typebytes", (string decl) => TypeBytes(decl), true);
            c.CreateFunction("tsql_typeprec", (string decl) => { var t = SqlType.FromName(decl); return t == null ? (long?)null : t.Kind == SqlKind.Decimal ? t.Precision : t.Kind == SqlKind.Int ? 10 : t.Kind == SqlKind.BigInt ? 19 : t.Kind == SqlKind.Float ? 53 : (long?)null; }, true);
            c.CreateFunction("tsql_typescale", (string decl) => { var t = SqlType.FromName(decl); return t == null ? (long?)null : t.Kind == SqlKind.Decimal ? t.Scale : t.Kind == SqlKind.Int || t.Kind == SqlKind.BigInt ? 0 : (long?)null; }, true);
            c.CreateFunction("tsql_typeid", (string decl) => TypeId(decl), true);
            c.CreateFunction("tsql_objid", (string name) => ObjectId(name), true);
        }

        static long DatePart(string part, DateTime t)
        {
            switch (Part(part)) { case "year": return t.Year; case "day": return t.Day; case "hour": return t.Hour; case "minute": return t.Minute; case "second": return t.Second; }
            return 0;
        }

        static long Trunc(DateTime d, long unit) => d.Ticks / unit * unit;

        public static string LikeToRegex(string p)
        {
            var sb = new StringBuilder();
            for (int i = 0; i < p.Length; i++)
            {
                char ch = p[i];
                if (ch == '%') sb.Append(".*");
                else if (ch == '_') sb.Append('.');
                else if (ch == '[')
                {
                    int j = p.IndexOf(']', i + 1);
                    if (j < 0) { sb.Append("\\["); continue; }
                    string body = p.Substring(i + 1, j - i - 1);
                    if (body.StartsWith("^")) body = "^" + Regex.Escape(body.Substring(1)).Replace("\\-", "-");
                    else body = Regex.Escape(body).Replace("\\-", "-");
                    sb.Append('[').Append(body.Replace("]", "\\]")).Append(']');
                    i = j;
                }
                else sb.Append(Regex.Escape(ch.ToString()));
            }
            return sb.ToString();
        }

        public static string TypeName(string decl)
        {
            if (string.IsNullOrEmpty(decl)) return "sql_variant";
            string n = decl.ToLowerInvariant();
            int i = n.IndexOf('('); if (i >= 0) n = n.Substring(0, i);
            n = n.Trim(); int sp = n.IndexOf(' '); if (sp > 0) n = n.Substring(0, sp);
            return n == "integer" ? "int" : n;
        }

        static long? TypeBytes(string decl)
        {
            var t = SqlType.FromName(decl);
            if (t == null) return null;
            switch (t.Kind)
            {
                case SqlKind.Int: return 4; case SqlKind.BigInt: return 8; case SqlKind.SmallInt: return 2; case SqlKind.TinyInt: return 1;
                // Decimal storage is always 9 bytes here, unlike SQL Server, where it is 5, 9, 13
                // or 17 bytes depending on the precision.
                case SqlKind.Bit: return 1; case SqlKind.Decimal: return 9; case SqlKind.Money: return 8; case SqlKind.Float: return 8;
                case SqlKind.Real: return 4; case SqlKind.DateTime: return 8; case SqlKind.Guid: return 16;
                case SqlKind.NVarChar: return t.Length < 0 ? -1 : TypeName(decl).StartsWith("n") ? t.Length * 2 : t.Length;
                case SqlKind.VarBinary: return t.Length;
            }
            return null;
        }

        static long TypeId(string decl)
        {
            switch (TypeName(decl))
            {
                case "image": return 34; case "text": return 35; case "uniqueidentifier": return 36; case "date": return 40;
                case "tinyint": return 48; case "smallint": return 52; case "int": return 56; case "smalldatetime": return 58;
                case "real": return 59; case "money": return 60; case "datetime": return 61; case "float": return 62;
                case "ntext": return 99; case "bit": return 104; case "decimal": return 106; case "numeric": return 108;
                case "bigint": return 127; case "varbinary": return 165; case "varchar": return 167; case "binary": return 173;
                case "char": return 175; case "nvarchar": return 231; case "nchar": return 239; case "sysname": return 231;
            }
            return 0;
        }

        public static long ObjectId(string name)
        {
            if (name == null) return 0;
            uint h = 2166136261;
            foreach (char ch in name.ToLowerInvariant()) { h ^= ch; h *= 16777619; }
            return (h & 0x3FFFFFFF) + 1000;
        }
    }
}
