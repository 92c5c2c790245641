// Stand-in for SQL Server: the TDS side. One TdsConnection per client socket reads the client's
// messages (PRELOGIN, LOGIN7, SQL batch, RPC, transaction-manager requests, attention) and writes
// the server's token streams (LOGINACK, ENVCHANGE, COLMETADATA, ROW, RETURNSTATUS, RETURNVALUE,
// ERROR, DONE). The SQL itself is run by Session (Engine.cs).
using System;
using System.Collections.Generic;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace SqlServerStandIn
{
    /// <summary>An error that goes to the client as an ERROR token (SqlException number and message).</summary>
    public class SqlError : Exception
    {
        public int Number;
        public byte Class;
        public SqlError(int number, string message, byte cls = 16) : base(message) { Number = number; Class = cls; }
    }

    /// <summary>A T-SQL type as the stand-in reports it to the client.</summary>
    public enum SqlKind { Int, BigInt, SmallInt, TinyInt, Bit, Decimal, Money, Float, Real, DateTime, NVarChar, VarBinary, Guid }

    public class SqlType
    {
        public SqlKind Kind;
        public int Length;      // characters for strings, bytes for binary; -1 = max
        public byte Precision = 18, Scale;
        /// <summary>A result column's type worked out from an expression: used when no value tells otherwise.</summary>
        public bool Soft;

        public SqlType(SqlKind k, int len = 0) { Kind = k; Length = len; }

        public static SqlType FromName(string name)
        {
            if (string.IsNullOrWhiteSpace(name)) return null;
            // Type names are matched after lower-casing and dropping brackets, so names SQL Server
            // does not have, such as boolean, blob and integer, are accepted here too, while SQL
            // Server rejects them.
            string n = name.Trim().ToLowerInvariant().Replace("[", "").Replace("]", "");
            int len = 0; byte p = 18, s = 0;
            int i = n.IndexOf('(');
            if (i >= 0)
            {
                string args = n.Substring(i + 1).TrimEnd(')', ' ');
                n = n.Substring(0, i).Trim();
                var parts = args.Split(',');
                if (parts[0].Trim() == "max") len = -1;
                else if (int.TryParse(parts[0].Trim(), out int a)) { len = a; p = (byte)Math.Min(38, a); }
                if (parts.Length > 1 && int.TryParse(parts[1].Trim(), out int b)) s = (byte)b;
            }
            int sp = n.IndexOf(' ');
            if (sp > 0) n = n.Substring(0, sp);
            switch (n)
            {
                case "int": case "integer": return new SqlType(SqlKind.Int);
                case "bigint": return new SqlType(SqlKind.BigInt);
                case "smallint": return new SqlType(SqlKind.SmallInt);
                case "tinyint": return new SqlType(SqlKind.TinyInt);
                case "bit": case "boolean": return new SqlType(SqlKind.Bit);
                case "decimal": case "numeric": return new SqlType(SqlKind.Decimal) { Precision = i >= 0 ? p : (byte)18, Scale = s };
                // smallmoney is reported as money, unlike SQL Server, which keeps its 4-byte type.
                case "money": case "smallmoney": return new SqlType(SqlKind.Money);
                case "float": case "double": return new SqlType(SqlKind.Float);
                case "real": return new SqlType(SqlKind.Real);
                // All date and time types become the one datetime kind, so a date, datetime2 or
                // time column reaches the client as an 8-byte datetime, unlike SQL Server, which
                // keeps each type with its own range and precision.
                case "datetime": case "smalldatetime": case "date": case "datetime2": case "time": return new SqlType(SqlKind.DateTime);
                case "char": case "varchar": case "nchar": case "nvarchar": case "text": case "ntext": case "sysname": case "xml":
                    // Non-Unicode and fixed-length string types are all reported as nvarchar, so
                    // char(n) values are not space-padded and varchar is not kept apart from
                    // nvarchar as SQL Server does.
                    return new SqlType(SqlKind.NVarChar, n == "text" || n == "ntext" || n == "xml" ? -1 : (i >= 0 ? len : (n == "sysname" ? 128 : 1)));
                case "binary": case "varbinary": case "image": case "timestamp": case "rowversion": case "blob":
                    // Without a length, binary and varbinary get 8000 bytes here, where a SQL
                    // Server declaration defaults to 1. timestamp and rowversion also become
                    // varbinary, though SQL Server gives them 8 bytes.
                    return new SqlType(SqlKind.VarBinary, n == "image" ? -1 : (i >= 0 ? len : 8000));
                case "uniqueidentifier": return new SqlType(SqlKind.Guid);
                case "real_": return new SqlType(SqlKind.Real);
            }
            // An unknown type name gives null here, where SQL Server raises an error naming the
            // missing type.
            return null;
        }

        public override string ToString()
        {
            switch (Kind)
            {
                case SqlKind.Decimal: return "decimal(" + Precision + "," + Scale + ")";
                case SqlKind.NVarChar: return "nvarchar(" + (Length < 0 ? "max" : Length.ToString()) + ")";
                case SqlKind.VarBinary: return "varbinary(" + (Length < 0 ? "max" : Length.ToString()) + ")";
                case SqlKind.Guid: return "uniqueidentifier";
                default: return Kind.ToString().ToLowerInvariant();
            }
        }
    }

    public class Column
    {
        public string Name;
        public SqlType Type;
        public bool Identity;
    }

    public class ResultSet
    {
        public List<Column> Columns = new List<Column>();
        public List<object[]> Rows = new List<object[]>();
    }

    /// <summary>Writes a TDS token stream and sends it in packets.</summary>
    public class TdsWriter
    {
        readonly Stream _s;
        public int PacketSize = 4096;
        readonly MemoryStream _buf = new MemoryStream();
        byte _type = 4;
        byte _packetId = 1;

        public TdsWriter(Stream s) { _s = s; }

        public void Begin(byte type = 4) { _type = type; _buf.SetLength(0); }

        public void Byte(byte b) => _buf.WriteByte(b);
        public void Bytes(byte[] b) => _buf.Write(b, 0, b.Length);
        public void UShort(int v) { Byte((byte)v); Byte((byte)(v >> 8)); }
        public void Int(int v) { UShort(v & 0xFFFF); UShort((v >> 16) & 0xFFFF); }
        public void Long(long v) { Int((int)v); Int((int)(v >> 32)); }
        public void BVarChar(string s) { s ??= ""; Byte((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
        public void UsVarChar(string s) { s ??= ""; UShort(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

        public void Flush()
        {
            byte[] data = _buf.ToArray();
            int max = PacketSize - 8, off = 0;
            do
            {
                int n = Math.Min(max, data.Length - off);
                bool last = off + n >= data.Length;
                var h = new byte[8 + n];
                h[0] = _type; h[1] = (byte)(last ? 1 : 0);
                h[2] = (byte)((n + 8) >> 8); h[3] = (byte)(n + 8);
                h[4] = 0; h[5] = 51; h[6] = _packetId++; h[7] = 0;
                Array.Copy(data, off, h, 8, n);
                _s.Write(h, 0, h.Length);
                off += n;
            } while (off < data.Length);
            _s.Flush();
            _buf.SetLength(0);
        }

        // ---- tokens ----

        public void EnvChange(byte type, string newValue, string oldValue)
        {
            var nv = Encoding.Unicode.GetBytes(newValue); var ov = Encoding.Unicode.GetBytes(oldValue);
            Byte(0xE3); UShort(3 + nv.Length + ov.Length);
            Byte(type); Byte((byte)newValue.Length); Bytes(nv); Byte((byte)oldValue.Length); Bytes(ov);
        }

        public void EnvChangeBytes(byte type, byte[] newValue, byte[] oldValue)
        {
            Byte(0xE3); UShort(3 + newValue.Length + oldValue.Length);
            Byte(type); Byte((byte)newValue.Length); Bytes(newValue); Byte((byte)oldValue.Length); Bytes(oldValue);
        }

        public void Done(byte token, ushort status, ushort curCmd, long rows)
        {
            Byte(token); UShort(status); UShort(curCmd); Long(rows);
        }

        public void Error(SqlError e, string server, string proc, int line)
        {
            var msg = e.Message ?? "";
            if (msg.Length > 4000) msg = msg.Substring(0, 4000);
            int len = 4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + (proc ?? "").Length * 2 + 4;
            Byte(0xAA); UShort(len); Int(e.Number); Byte(1); Byte(e.Class);
            UsVarChar(msg); BVarChar(server); BVarChar(proc ?? ""); Int(line);
        }

        public void Info(string msg, string server)
        {
            int len = 4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4;
            Byte(0xAB); UShort(len); Int(0); Byte(1); Byte(0);
            UsVarChar(msg); BVarChar(server); BVarChar(""); Int(1);
        }

        static readonly byte[] Collation = { 0x18, 0x04, 0xD0, 0x00, 0x00 };

        public void TypeInfo(SqlType t)
        {
            switch (t.Kind)
            {
                case SqlKind.Int: Byte(0x26); Byte(4); break;
                case SqlKind.BigInt: Byte(0x26); Byte(8); break;
                case SqlKind.SmallInt: Byte(0x26); Byte(2); break;
                case SqlKind.TinyInt: Byte(0x26); Byte(1); break;
                case SqlKind.Bit: Byte(0x68); Byte(1); break;
                case SqlKind.Decimal: Byte(0x6A); Byte(17); Byte(t.Precision); Byte(t.Scale); break;
                case SqlKind.Money: Byte(0x6E); Byte(8); break;
                case SqlKind.Float: Byte(0x6D); Byte(8); break;
                case SqlKind.Real: Byte(0x6D); Byte(4); break;
                case SqlKind.DateTime: Byte(0x6F); Byte(8); break;
                case SqlKind.Guid: Byte(0x24); Byte(16); break;
                case SqlKind.NVarChar:
                    Byte(0xE7); UShort(t.Length < 0 || t.Length > 4000 ? 0xFFFF : Math.Max(1, t.Length) * 2); Bytes(Collation); break;
                case SqlKind.VarBinary:
                    Byte(0xA5); UShort(t.Length < 0 || t.Length > 8000 ? 0xFFFF : Math.Max(1, t.Length)); break;
            }
        }

        static bool IsPlp(SqlType t) =>
            (t.Kind == SqlKind.NVarChar && (t.Length < 0 || t.Length > 4000)) || (t.Kind == SqlKind.VarBinary && (t.Length < 0 || t.Length > 8000));

        public void Value(SqlType t, object v)
        {
            bool isNull = v == null || v is DBNull;
            if (IsPlp(t))
            {
                if (isNull) { Long(-1); return; }
                byte[] b = t.Kind == SqlKind.NVarChar ? Encoding.Unicode.GetBytes(Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture)) : (byte[])v;
                Long(b.Length);
                if (b.Length > 0) { Int(b.Length); Bytes(b); }
                Int(0);
                return;
            }
            switch (t.Kind)
            {
                case SqlKind.NVarChar:
                    if (isNull) { UShort(0xFFFF); return; }
                    var sb = Encoding.Unicode.GetBytes(Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture));
                    UShort(sb.Length); Bytes(sb); return;
                case SqlKind.VarBinary:
                    if (isNull) { UShort(0xFFFF); return; }
                    var bb = (byte[])v; UShort(bb.Length); Bytes(bb); return;
            }
            if (isNull) { Byte(0); return; }
            switch (t.Kind)
            {
                case SqlKind.Int: Byte(4); Int(Convert.ToInt32(v)); break;
                case SqlKind.BigInt: Byte(8); Long(Convert.ToInt64(v)); break;
                case SqlKind.SmallInt: Byte(2); UShort(Convert.ToInt16(v)); break;
                case SqlKind.TinyInt: Byte(1); Byte(Convert.ToByte(v)); break;
                case SqlKind.Bit: Byte(1); Byte((byte)(Convert.ToBoolean(v) ? 1 : 0)); break;
                case SqlKind.Float: Byte(8); Long(BitConverter.DoubleToInt64Bits(Convert.ToDouble(v))); break;
                case SqlKind.Real: Byte(4); Int(BitConverter.SingleToInt32Bits(Convert.ToSingle(v))); break;
                case SqlKind.Money:
                    {
                        long m = (long)Math.Round(Convert.ToDecimal(v) * 10000m);
                        Byte(8); Int((int)(m >> 32)); Int((int)m); break;
                    }
                case SqlKind.Decimal:
                    {
                        // Values pass through System.Decimal, so they keep at most about 28
                        // significant digits and a scale of at most 28, fewer than the 38 digits
                        // SQL Server keeps.
                        decimal d = Math.Round(Convert.ToDecimal(v), Math.Min((int)t.Scale, 28));
                        decimal scaled = Math.Abs(d);
                        for (int i = 0; i < t.Scale; i++) scaled *= 10;
                        scaled = Math.Truncate(scaled);
                        int[] bits = decimal.GetBits(scaled);
                        Byte(17); Byte((byte)(d < 0 ? 0 : 1));
                        Int(bits[0]); Int(bits[1]); Int(bits[2]); Int(0);
                        break;
                    }
                case SqlKind.DateTime:
                    {
                        DateTime dt = (DateTime)v;
                        var basis = new DateTime(1900, 1, 1);
                        int days = (int)(dt.Date - basis).TotalDays;
                        int ticks = (int)Math.Round((dt - dt.Date).TotalMilliseconds * 0.3);
                        Byte(8); Int(days); Int(ticks); break;
                    }
                case SqlKind.Guid: Byte(16); Bytes(((Guid)v).ToByteArray()); break;
            }
        }

        public void ColMetadata(ResultSet rs)
        {
            Byte(0x81); UShort(rs.Columns.Count);
            foreach (var c in rs.Columns)
            {
                Int(0);                               // user type
                UShort(0x09 | (c.Identity ? 0x10 : 0));   // nullable, updateable; identity
                TypeInfo(c.Type);
                BVarChar(c.Name ?? "");
            }
        }

        public void Row(ResultSet rs, object[] row)
        {
            Byte(0xD1);
            for (int i = 0; i < rs.Columns.Count; i++) Value(rs.Columns[i].Type, row[i]);
        }

        public void ReturnStatus(int v) { Byte(0x79); Int(v); }

        public void ReturnValue(int ordinal, string name, SqlType t, object v)
        {
            Byte(0xAC); UShort(ordinal); BVarChar(name); Byte(1); Int(0); UShort(0x09);
            TypeInfo(t); Value(t, v);
        }
    }

    /// <summary>Reads client messages (packets joined up to end of message).</summary>
    public class TdsReader
    {
        public byte[] Data; public int Pos;
        public TdsReader(byte[] d) { Data = d; }
        public byte Byte() => Data[Pos++];
        public ushort UShort() { var v = (ushort)(Data[Pos] | Data[Pos + 1] << 8); Pos += 2; return v; }
        public int Int() { var v = BitConverter.ToInt32(Data, Pos); Pos += 4; return v; }
        public long Long() { var v = BitConverter.ToInt64(Data, Pos); Pos += 8; return v; }
        public byte[] Bytes(int n) { var b = new byte[n]; Array.Copy(Data, Pos, b, 0, n); Pos += n; return b; }
        public string Unicode(int chars) { var s = Encoding.Unicode.GetString(Data, Pos, chars * 2); Pos += chars * 2; return s; }
        public string BVarChar() => Unicode(Byte());
        public string UsVarChar() => Unicode(UShort());
        public bool End => Pos >= Data.Length;

        public void SkipAllHeaders()
        {
            if (Data.Length - Pos < 4) return;
            int total = BitConverter.ToInt32(Data, Pos);
            if (total >= 4 && total <= Data.Length - Pos) Pos += total;
        }

        public byte[] Plp()
        {
            long total = Long();
            if (total == -1) return null;
            var ms = new MemoryStream();
            while (true)
            {
                int n = Int();
                if (n == 0) break;
                ms.Write(Data, Pos, n); Pos += n;
            }
            return ms.ToArray();
        }
    }

    public class Parameter
    {
        public string Name;
        public bool Output;
        public bool Default;   // sent without a value (SqlClient's null Value): the procedure's default
        public SqlType Type;
        public object Value;   // CLR value: long, double, decimal, string, byte[], DateTime, Guid, bool, null
    }

    public class TdsConnection
    {
        readonly TcpClient _client;
        readonly Stream _s;
        readonly TdsWriter _w;
        readonly Server _server;
        Session _session;
        static readonly Encoding Ansi;

        static TdsConnection()
        {
            Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
            Ansi = Encoding.GetEncoding(1250);   // the code page of the collation announced at login (Romanian, 0x0418)
        }

        public TdsConnection(TcpClient c, Server server)
        {
            _client = c; _server = server; _s = c.GetStream(); _w = new TdsWriter(_s);
        }

        bool ReadMessage(out byte type, out byte status, out byte[] data)
        {
            var ms = new MemoryStream(); type = 0; status = 0; data = null;
            var h = new byte[8];
            while (true)
            {
                if (!ReadFull(h, 8)) return false;
                type = h[0];
                status |= h[1];
                int len = (h[2] << 8) | h[3];
                var body = new byte[len - 8];
                if (!ReadFull(body, body.Length)) return false;
                ms.Write(body, 0, body.Length);
                if ((h[1] & 1) != 0) break;
            }
            data = ms.ToArray();
            return true;
        }

        bool ReadFull(byte[] b, int n)
        {
            int off = 0;
            while (off < n)
            {
                int r = _s.Read(b, off, n - off);
                if (r <= 0) return false;
                off += r;
            }
            return true;
        }

        public void Run()
        {
            try
            {
                while (ReadMessage(out byte type, out byte status, out byte[] data))
                {
                    if ((status & 0x08) != 0 || (status & 0x10) != 0) _session?.Reset();
                    switch (type)
                    {
                        case 0x12: PreLogin(data); break;
                        case 0x10: Login(data); break;
                        case 0x01: Batch(data); break;
                        case 0x03: Rpc(data); break;
                        case 0x0E: TransactionManager(data); break;
                        case 0x07: BulkLoad(data); break;
                        case 0x06:
                            // Attention is answered only after the previous message has been fully
                            // run, since messages are read one at a time. So nothing is cancelled
                            // here, where SQL Server stops the running batch.
                            _w.Begin(); _w.Done(0xFD, 0x20, 0, 0); _w.Flush(); break;
                        default:
                            _w.Begin(); SendError(new SqlError(40000, "Unsupported TDS message " + type)); _w.Done(0xFD, 2, 0, 0); _w.Flush(); break;
                    }
                }
            }
            catch (IOException) { }
            catch (SocketException) { }
            catch (Exception e) { Console.Error.WriteLine("connection: " + e); }
            finally
            {
                _session?.Dispose();
                try { _client.Close(); } catch { }
            }
        }

        void PreLogin(byte[] data)
        {
            // Server answer: VERSION, ENCRYPTION = not supported, INSTOPT, THREADID, MARS off.
            var opts = new List<(byte, byte[])>
            {
                (0, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }),
                (1, new byte[] { 2 }),
                (2, new byte[] { 0 }),
                (3, new byte[0]),
                (4, new byte[] { 0 }),
            };
            // The client's PRELOGIN options are never read, so the same answer goes out whatever
            // the client asked for. SQL Server negotiates from the client's options.
            _w.Begin(4);
            int off = opts.Count * 5 + 1;
            foreach (var (tok, val) in opts)
            {
                _w.Byte(tok); _w.Byte((byte)(off >> 8)); _w.Byte((byte)off); _w.Byte((byte)(val.Length >> 8)); _w.Byte((byte)val.Length);
                off += val.Length;
            }
            _w.Byte(0xFF);
            foreach (var (_, val) in opts) _w.Bytes(val);
            _w.Flush();
        }

        void Login(byte[] d)
        {
            var r = new TdsReader(d);
            int packetSize = BitConverter.ToInt32(d, 8);
            string Field(int at)
            {
                int o = BitConverter.ToUInt16(d, at), n = BitConverter.ToUInt16(d, at + 2);
                return n == 0 ? "" : Encoding.Unicode.GetString(d, o, n * 2);
            }
            // Only the user, database and application fields are read. The password field is never
            // looked at, so no password is checked here, unlike SQL Server, which authenticates
            // the login.
            string user = Field(36 + 4);
            string database = Field(36 + 32);
            string app = Field(36 + 12);
            _w.Begin(4);
            try
            {
                _session = new Session(_server, user, app);
                if (string.IsNullOrEmpty(database)) database = "master";
                _session.UseDatabase(database);
                _session.LoginDatabase = _session.Database;
            }
            catch (SqlError e)
            {
                SendError(e.Number == 4060 ? e : new SqlError(4060, "Cannot open database \"" + database + "\" requested by the login. The login failed.", 11));
                SendError(new SqlError(18456, "Login failed for user '" + user + "'.", 14));
                _w.Done(0xFD, 2, 0, 0); _w.Flush();
                _session = null;
                return;
            }
            // A requested packet size outside 512 to 32767 is not refused; the writer keeps its
            // 4096-byte packets and that value is what the ENVCHANGE announces.
            if (packetSize >= 512 && packetSize <= 32767) _w.PacketSize = packetSize;
            _w.EnvChange(1, _session.Database, "master");
            _w.EnvChangeBytes(7, new byte[] { 0x18, 0x04, 0xD0, 0x00, 0x00 }, new byte[0]);
            // The language is always reported as us_english; the language field of LOGIN7 is not
            // read.
            _w.EnvChange(2, "us_english", "");
            _w.Info("Changed database context to '" + _session.Database + "'.", _server.Name);
            // LOGINACK: interface 1 (SQL), TDS 7.4, program name, version 15.0
            string prog = "Stand-in SQL Server";
            _w.Byte(0xAD); _w.UShort(1 + 4 + 1 + prog.Length * 2 + 4);
            // TDS 7.4 is announced whatever version the client put in LOGIN7, which is not read.
            // SQL Server answers with a version suited to the client's.
            _w.Byte(1); _w.Byte(0x74); _w.Byte(0x00); _w.Byte(0x00); _w.Byte(0x04);
            _w.BVarChar(prog); _w.Byte(15); _w.Byte(0); _w.Byte(0x07); _w.Byte(0xD0);
            _w.EnvChange(4, _w.PacketSize.ToString(), "4096");
            _w.Done(0xFD, 0, 0, 0);
            _w.Flush();
        }

        public void SendError(SqlError e, string proc = null)
        {
            _w.Error(e, _server.Name, proc, 1);
        }

        /// <summary>Writes what a statement produced: result sets, counts, errors, env changes.</summary>
        public class Output
        {
            public TdsConnection Conn;
            public bool InProc;
            public TdsWriter W => Conn._w;
            public bool HadError;

            public void Result(ResultSet rs)
            {
                W.ColMetadata(rs);
                foreach (var row in rs.Rows) W.Row(rs, row);
                W.Done(InProc ? (byte)0xFF : (byte)0xFD, (ushort)(0x10 | 0x01), 0xC1, rs.Rows.Count);
            }

            public void Count(long n, ushort curCmd, bool nocount)
            {
                W.Done(InProc ? (byte)0xFF : (byte)0xFD, (ushort)((nocount ? 0 : 0x10) | 0x01), curCmd, nocount ? 0 : n);
            }

            public void Error(SqlError e, string proc)
            {
                HadError = true;
                Conn.SendError(e, proc);
            }

            public void Info(string m) => W.Info(m, Conn._server.Name);

            public void TranBegin(long id)
            {
                W.EnvChangeBytes(8, BitConverter.GetBytes(id), new byte[0]);
            }

            public void TranEnd(long id, bool commit)
            {
                W.EnvChangeBytes(commit ? (byte)9 : (byte)10, new byte[0], BitConverter.GetBytes(id));
            }

            public void DatabaseChanged(string old, string now)
            {
                W.EnvChange(1, now, old);
            }
        }

        void Batch(byte[] d)
        {
            var r = new TdsReader(d);
            r.SkipAllHeaders();
            string sql = Encoding.Unicode.GetString(d, r.Pos, d.Length - r.Pos);
            _w.Begin(4);
            var o = new Output { Conn = this };
            if (_session == null) { SendError(new SqlError(18456, "Not logged in.", 14)); _w.Done(0xFD, 2, 0, 0); _w.Flush(); return; }
            _session.RunBatch(sql, o);
            _w.Done(0xFD, (ushort)(o.HadError ? 2 : 0), 0, 0);
            _w.Flush();
        }

        /// <summary>Bulk load (SqlBulkCopy): COLMETADATA and ROW tokens for the table named by the "insert bulk" before it.</summary>
        void BulkLoad(byte[] d)
        {
            var r = new TdsReader(d);
            _w.Begin(4);
            var o = new Output { Conn = this };
            try
            {
                if (r.Byte() != 0x81) throw new SqlError(4807, "Bulk load data has no column metadata.");
                int n = r.UShort();
                var names = new List<string>(); var tiPos = new List<int>();
                for (int i = 0; i < n; i++)
                {
                    r.Int(); r.UShort();
                    tiPos.Add(r.Pos);
                    SkipTypeInfo(r);
                    names.Add(r.BVarChar());
                }
                var rows = new List<object[]>();
                while (!r.End && r.Data[r.Pos] == 0xD1)
                {
                    r.Byte();
                    var row = new object[n];
                    for (int i = 0; i < n; i++) row[i] = ReadValue(r, new TdsReader(d) { Pos = tiPos[i] }, new Parameter()).Value;
                    rows.Add(row);
                }
                int count = _session.BulkInsert(names, rows);
                _w.Done(0xFD, 0x10, 0, count);
            }
            catch (SqlError e) { o.Error(e, null); _w.Done(0xFD, 2, 0, 0); }
            _w.Flush();
        }

        static void SkipTypeInfo(TdsReader r)
        {
            byte t = r.Byte();
            switch (t)
            {
                case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24: case 0x2A: case 0x29: case 0x2B: r.Byte(); break;
                case 0x6A: case 0x6C: r.Bytes(3); break;
                case 0xE7: case 0xEF: case 0xA7: case 0xAF: r.Bytes(7); break;
                case 0xA5: case 0xAD: r.Bytes(2); break;
                case 0x63: case 0x23: case 0x22:
                    r.Int(); if (t != 0x22) r.Bytes(5);
                    int parts = r.Byte();
                    for (int i = 0; i < parts; i++) r.UsVarChar();
                    break;
            }
        }

        void TransactionManager(byte[] d)
        {
            var r = new TdsReader(d);
            r.SkipAllHeaders();
            int req = r.UShort();
            _w.Begin(4);
            var o = new Output { Conn = this };
            try
            {
                switch (req)
                {
                    // Only the request type is read; the rest of the request, such as the
                    // isolation level and name of a begin, is not passed to the session, while SQL
                    // Server uses them.
                    case 5: _session.BeginTransaction(o); break;
                    case 7: _session.CommitTransaction(o); break;
                    case 8: _session.RollbackTransaction(o); break;
                    // Requests 6 and 9 get a plain DONE and change nothing in the session.
                    case 6: case 9: break;
                    default: throw new SqlError(40000, "Unsupported transaction request " + req);
                }
            }
            catch (SqlError e) { o.Error(e, null); }
            _w.Done(0xFD, (ushort)(o.HadError ? 2 : 0), 0, 0);
            _w.Flush();
        }

        void Rpc(byte[] d)
        {
            var r = new TdsReader(d);
            r.SkipAllHeaders();
            _w.Begin(4);
            var o = new Output { Conn = this, InProc = true };
            while (!r.End)
            {
                string proc;
                int nameLen = r.UShort();
                if (nameLen == 0xFFFF)
                {
                    int id = r.UShort();
                    proc = id switch { 10 => "sp_executesql", 12 => "sp_prepexec", 13 => "sp_execute", 11 => "sp_prepare", 15 => "sp_unprepare", _ => "sp_" + id };
                }
                else proc = r.Unicode(nameLen);
                // The flags are read past and not acted on, unlike SQL Server.
                r.UShort(); // option flags
                var pars = new List<Parameter>();
                // Parameters are read until a batch separator or the end. Anything SQL Server
                // would reject in a parameter list is taken as a parameter here and read by
                // ReadValue.
                while (!r.End && r.Data[r.Pos] != 0x80 && r.Data[r.Pos] != 0xFF && r.Data[r.Pos] != 0xFE)
                    pars.Add(ReadParam(r));
                int returnStatus = 0;
                List<Parameter> outs = null;
                o.HadError = false;
                try
                {
                    outs = _session.RunRpc(proc, pars, o, out returnStatus);
                }
                catch (SqlError e) { o.Error(e, proc); }
                if (!string.Equals(proc, "sp_executesql", StringComparison.OrdinalIgnoreCase) || o.HadError)
                    _w.ReturnStatus(o.HadError && returnStatus == 0 ? -6 : returnStatus);
                if (outs != null)
                {
                    int ord = 0;
                    foreach (var p in pars)
                    {
                        if (p.Output) _w.ReturnValue(ord, p.Name, p.Type, p.Value);
                        ord++;
                    }
                }
                _w.Done(0xFE, (ushort)((o.HadError ? 2 : 0) | (r.End ? 0 : 1)), 0, 0);
                if (!r.End) r.Byte();
            }
            _w.Flush();
        }

        Parameter ReadParam(TdsReader r) 
        {
            var p = new Parameter();
            p.Name = r.BVarChar();
            byte status = r.Byte();
            p.Output = (status & 1) != 0;
            p.Default = (status & 2) != 0;
            return ReadValue(r, r, p);
        }

        /// <summary>Reads a TYPE_INFO from <paramref name="ti"/> and a value of that type from <paramref name="r"/> (the same reader for RPC parameters; for bulk rows the type comes from COLMETADATA).</summary>
        static Parameter ReadValue(TdsReader r, TdsReader ti, Parameter p)
        {
            byte t = ti.Byte();
            object v = null;
            switch (t)
            {
                case 0x26: // INTN
                    {
                        int max = ti.Byte(); int len = r.Byte();
                        p.Type = new SqlType(max == 8 ? SqlKind.BigInt : max == 2 ? SqlKind.SmallInt : max == 1 ? SqlKind.TinyInt : SqlKind.Int);
                        if (len == 1) v = (long)r.Byte(); else if (len == 2) v = (long)(short)r.UShort(); else if (len == 4) v = (long)r.Int(); else if (len == 8) v = r.Long();
                        break;
                    }
                case 0x38: p.Type = new SqlType(SqlKind.Int); v = (long)r.Int(); break;
                case 0x7F: p.Type = new SqlType(SqlKind.BigInt); v = r.Long(); break;
                case 0x34: p.Type = new SqlType(SqlKind.SmallInt); v = (long)(short)r.UShort(); break;
                case 0x30: p.Type = new SqlType(SqlKind.TinyInt); v = (long)r.Byte(); break;
                case 0x68: case 0x32:
                    {
                        int len = 1;
                        if (t == 0x68) { ti.Byte(); len = r.Byte(); }
                        p.Type = new SqlType(SqlKind.Bit);
                        if (len == 1) v = r.Byte() != 0;
                        break;
                    }
                case 0x6A: case 0x6C:
                    {
                        ti.Byte(); byte prec = ti.Byte(), scale = ti.Byte();
                        p.Type = new SqlType(SqlKind.Decimal) { Precision = prec, Scale = scale };
                        int len = r.Byte();
                        if (len > 0)
                        {
                            byte sign = r.Byte();
                            var mag = r.Bytes(len - 1);
                            var ints = new int[4];
                            // Only the first 12 magnitude bytes are kept, because System.Decimal
                            // holds 96 bits. Longer SQL Server decimals lose their high bytes, and
                            // a scale above 28 makes the decimal constructor throw.
                            for (int i = 0; i < mag.Length && i < 12; i++) ints[i / 4] |= mag[i] << (8 * (i % 4));
                            decimal dv = new decimal(ints[0], ints[1], ints[2], sign == 0, scale);
                            v = dv;
                        }
                        break;
                    }
                case 0x6E:
                    {
                        ti.Byte(); int len = r.Byte();
                        p.Type = new SqlType(SqlKind.Money);
                        if (len == 8) { long hi = (uint)r.Int(); long lo = (uint)r.Int(); v = ((hi << 32) | lo) / 10000m; }
                        else if (len == 4) v = r.Int() / 10000m;
                        break;
                    }
                case 0x6D:
                    {
                        int max = ti.Byte(); int len = r.Byte();
                        p.Type = new SqlType(max == 4 ? SqlKind.Real : SqlKind.Float);
                        if (len == 8) v = BitConverter.Int64BitsToDouble(r.Long()); else if (len == 4) v = (double)BitConverter.Int32BitsToSingle(r.Int());
                        break;
                    }
                case 0x6F:
                    {
                        ti.Byte(); int len = r.Byte();
                        p.Type = new SqlType(SqlKind.DateTime);
                        if (len == 8) { int days = r.Int(); int ticks = r.Int(); v = new DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3)); }
                        else if (len == 4) { int days = r.UShort(); int mins = r.UShort(); v = new DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins); }
                        break;
                    }
                case 0x28: // DATE
                    {
                        int len = r.Byte(); p.Type = new SqlType(SqlKind.DateTime);
                        if (len == 3) { int days = r.Data[r.Pos] | r.Data[r.Pos + 1] << 8 | r.Data[r.Pos + 2] << 16; r.Pos += 3; v = new DateTime(1, 1, 1).AddDays(days); }
                        break;
                    }
                case 0x2A: // DATETIME2
                    {
                        int scale = ti.Byte(); int len = r.Byte(); p.Type = new SqlType(SqlKind.DateTime);
                        if (len > 0)
                        {
                            int tlen = len - 3; long time = 0;
                            for (int i = 0; i < tlen; i++) time |= (long)r.Data[r.Pos + i] << (8 * i);
                            r.Pos += tlen;
                            int days = r.Data[r.Pos] | r.Data[r.Pos + 1] << 8 | r.Data[r.Pos + 2] << 16; r.Pos += 3;
                            for (int i = scale; i < 7; i++) time *= 10;
                            v = new DateTime(1, 1, 1).AddDays(days).AddTicks(time);
                        }
                        break;
                    }
                case 0x24:
                    {
                        ti.Byte(); int len = r.Byte(); p.Type = new SqlType(SqlKind.Guid);
                        if (len == 16) v = new Guid(r.Bytes(16));
                        break;
                    }
                case 0xE7: case 0xEF: case 0xA7: case 0xAF:
                    {
                        // The five collation bytes are skipped, and non-Unicode text is always
                        // decoded with the code page fixed in the static constructor, whatever
                        // collation the client sent. SQL Server decodes by the collation.
                        int max = ti.UShort(); ti.Bytes(5);
                        bool uni = t == 0xE7 || t == 0xEF;
                        // A varchar or char parameter becomes nvarchar here, so its length is
                        // counted in characters like a Unicode one.
                        p.Type = new SqlType(SqlKind.NVarChar, max == 0xFFFF ? -1 : (uni ? max / 2 : max));
                        byte[] b;
                        if (max == 0xFFFF) b = r.Plp();
                        else { int len = r.UShort(); b = len == 0xFFFF ? null : r.Bytes(len); }
                        if (b != null) v = uni ? Encoding.Unicode.GetString(b) : Ansi.GetString(b);
                        break;
                    }
                case 0x63: case 0x23:
                    {
                        ti.Int(); ti.Bytes(5);
                        int len = r.Int();
                        p.Type = new SqlType(SqlKind.NVarChar, -1);
                        // text and ntext are both read as nvarchar(max), with non-Unicode text
                        // decoded by the same fixed code page.
                        if (len != -1) { var b = r.Bytes(len); v = t == 0x63 ? Encoding.Unicode.GetString(b) : Ansi.GetString(b); }
                        break;
                    }
                case 0xA5: case 0xAD:
                    {
                        int max = ti.UShort();
                        p.Type = new SqlType(SqlKind.VarBinary, max == 0xFFFF ? -1 : max);
                        if (max == 0xFFFF) v = r.Plp();
                        else { int len = r.UShort(); v = len == 0xFFFF ? null : r.Bytes(len); }
                        break;
                    }
                case 0x22:
                    {
                        ti.Int(); int len = r.Int();
                        p.Type = new SqlType(SqlKind.VarBinary, -1);
                        if (len != -1) v = r.Bytes(len);
                        break;
                    }
                default:
                    // Parameter types not read above, such as time, datetimeoffset, sql_variant,
                    // xml or table-valued, fail here with an error, though SQL Server accepts
                    // them. This also stops bulk loads with such columns, even though SkipTypeInfo
                    // passes over some of them.
                    throw new SqlError(8016, "The stand-in does not read parameter type 0x" + t.ToString("X2") + " of " + p.Name);
            }
            p.Value = v;
            return p;
        }
    }
}
