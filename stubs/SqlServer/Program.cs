// Stand-in for Microsoft SQL Server (the NORTHWND server database), for this machine only: a small
// TDS 7.4 server on 127.0.0.1 that runs the project's T-SQL on an in-memory SQLite database through
// Mono.Data.Sqlite. It speaks what System.Data.SqlClient under Mono sends: PRELOGIN (no encryption),
// LOGIN7 (any SQL login), SQL batches and sp_executesql RPC calls, attention.
// Usage: mono SqlServer.exe PORT [script.sql ...]   (scripts run first, split at GO lines)
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using Mono.Data.Sqlite;

namespace SqlServerStandIn
{
    /// <summary>
    /// Serves TDS over loopback from an in-memory SQLite database. Main loads the startup scripts
    /// through Engine, then starts a Session thread for every accepted connection, and all sessions
    /// share that one Engine. A Session reassembles each request from its packets and dispatches it
    /// by message type. It builds the whole reply in a TdsWriter and sends it in packets of the
    /// negotiated size. Engine masks literals and bracketed names, splits the batch into
    /// statements, rewrites a few T-SQL forms for SQLite and writes the results back as tokens,
    /// while TdsReader decodes LOGIN7 fields and RPC parameters.
    /// </summary>
    enum Kind { Int, BigInt, Float, Bit, DateTime, String, Binary }

    static class Program
    {
        static void Main(string[] args)
        {
            var db = new SqliteConnection("Data Source=:memory:");
            db.Open();
            var engine = new Engine(db);
            foreach (string script in args.Skip(1))
                foreach (string batch in Regex.Split(File.ReadAllText(script), @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase))
                {
                    string error = engine.Execute(batch, new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase), new TdsWriter(), 0xFD);
                    if (error != null) throw new InvalidOperationException(script + ": " + error);
                }
            var listener = new TcpListener(IPAddress.Loopback, int.Parse(args[0]));
            listener.Start();
            Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" + args[0]);
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                new Thread(() => new Session(client, engine).Serve()) { IsBackground = true }.Start();
            }
        }
    }

    /// <summary>Builds the token stream of one response.</summary>
    class TdsWriter
    {
        public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x00 }; // Latin1_General_CI_AS
        readonly MemoryStream _buffer = new MemoryStream();

        public byte[] ToArray() { return _buffer.ToArray(); }
        public void Byte(int value) { _buffer.WriteByte((byte)value); }
        public void Bytes(byte[] value) { _buffer.Write(value, 0, value.Length); }
        public void UInt16(int value) { Bytes(BitConverter.GetBytes((ushort)value)); }
        public void Int32(int value) { Bytes(BitConverter.GetBytes(value)); }
        public void Int64(long value) { Bytes(BitConverter.GetBytes(value)); }
        public void BVarChar(string value) { Byte(value.Length); Bytes(Encoding.Unicode.GetBytes(value)); }
        public void UsVarChar(string value) { UInt16(value.Length); Bytes(Encoding.Unicode.GetBytes(value)); }

        /// <summary>A token whose body starts with a USHORT length.</summary>
        public void Token(int token, Action<TdsWriter> body)
        {
            var inner = new TdsWriter();
            body(inner);
            byte[] bytes = inner.ToArray();
            Byte(token);
            UInt16(bytes.Length);
            Bytes(bytes);
        }

        public void Done(int token, int status, int curCmd, long count)
        {
            Byte(token);
            UInt16(status);
            UInt16(curCmd);
            Int64(count);
        }

        public void Error(string message)
        {
            Token(0xAA, w =>
            {
                w.Int32(50000);
                w.Byte(1);
                w.Byte(16);
                w.UsVarChar(message);
                w.BVarChar("NORTHWND");
                w.BVarChar("");
                w.Int32(1);
            });
        }

        public void TypeInfo(Kind kind)
        {
            switch (kind)
            {
                case Kind.Int: Byte(0x26); Byte(4); break;
                case Kind.BigInt: Byte(0x26); Byte(8); break;
                case Kind.Float: Byte(0x6D); Byte(8); break;
                case Kind.Bit: Byte(0x68); Byte(1); break;
                case Kind.DateTime: Byte(0x6F); Byte(8); break;
                case Kind.String: Byte(0xE7); UInt16(0xFFFF); Bytes(Collation); break;
                default: Byte(0xA5); UInt16(0xFFFF); break;
            }
        }

        public void Value(Kind kind, object value)
        {
            if (value == null || value is DBNull)
            {
                if (kind == Kind.String || kind == Kind.Binary) Int64(-1); else Byte(0);
                return;
            }
            switch (kind)
            {
                case Kind.Int: Byte(4); Int32(Convert.ToInt32(value)); break;
                case Kind.BigInt: Byte(8); Int64(Convert.ToInt64(value)); break;
                case Kind.Float: Byte(8); Bytes(BitConverter.GetBytes(Convert.ToDouble(value))); break;
                case Kind.Bit: Byte(1); Byte(Convert.ToBoolean(value) ? 1 : 0); break;
                case Kind.DateTime:
                    DateTime time = value as DateTime? ?? DateTime.Parse(Convert.ToString(value), CultureInfo.InvariantCulture);
                    Byte(8);
                    Int32((time.Date - TdsReader.Epoch).Days);
                    Int32((int)Math.Round(time.TimeOfDay.TotalMilliseconds * 0.3));
                    break;
                default:
                    byte[] data = value as byte[] ?? Encoding.Unicode.GetBytes(Convert.ToString(value, CultureInfo.InvariantCulture));
                    Int64(data.Length);
                    if (data.Length > 0) { Int32(data.Length); Bytes(data); }
                    Int32(0);
                    break;
            }
        }
    }

    /// <summary>Reads the fields of one request.</summary>
    class TdsReader
    {
        public static readonly DateTime Epoch = new DateTime(1900, 1, 1);
        readonly byte[] _data;
        public int Position;

        public TdsReader(byte[] data) { _data = data; }
        public int Remaining { get { return _data.Length - Position; } }
        public byte Byte() { return _data[Position++]; }
        public byte[] Bytes(int count) { var result = new byte[count]; Array.Copy(_data, Position, result, 0, count); Position += count; return result; }
        public int UInt16() { Position += 2; return BitConverter.ToUInt16(_data, Position - 2); }
        public int Int32() { Position += 4; return BitConverter.ToInt32(_data, Position - 4); }
        public long Int64() { Position += 8; return BitConverter.ToInt64(_data, Position - 8); }
        public string BVarChar() { return Encoding.Unicode.GetString(Bytes(Byte() * 2)); }

        /// <summary>Skips the ALL_HEADERS block that starts batches and RPC requests.</summary>
        public void SkipHeaders() { Position += BitConverter.ToInt32(_data, Position); }

        /// <summary>Reads a TYPE_INFO and the value that follows it, as an RPC parameter carries them.</summary>
        public object TypedValue(out Kind kind)
        {
            byte type = Byte();
            switch (type)
            {
                case 0x30: kind = Kind.Int; return (int)Byte();
                case 0x32: kind = Kind.Bit; return Byte() != 0;
                case 0x34: kind = Kind.Int; return (int)(short)UInt16();
                case 0x38: kind = Kind.Int; return Int32();
                case 0x7F: kind = Kind.BigInt; return Int64();
                case 0x3E: kind = Kind.Float; return BitConverter.Int64BitsToDouble(Int64());
                case 0x3D: kind = Kind.DateTime; return DateTimeValue(8);
                case 0x26: case 0x68: case 0x6D: case 0x6F:
                {
                    int max = Byte(), length = Byte();
                    kind = type == 0x68 ? Kind.Bit : type == 0x6D ? Kind.Float : type == 0x6F ? Kind.DateTime : max == 8 ? Kind.BigInt : Kind.Int;
                    if (length == 0) return DBNull.Value;
                    if (type == 0x6F) return DateTimeValue(length);
                    if (type == 0x6D) return length == 4 ? BitConverter.ToSingle(Bytes(4), 0) : BitConverter.Int64BitsToDouble(Int64());
                    if (type == 0x68) return Byte() != 0;
                    return length == 1 ? Byte() : length == 2 ? (short)UInt16() : length == 4 ? (object)Int32() : Int64();
                }
                case 0xE7: case 0xEF: case 0xA7: case 0xAF: case 0xA5: case 0xAD:
                {
                    bool chars = type != 0xA5 && type != 0xAD;
                    int max = UInt16();
                    if (chars) Position += 5;
                    byte[] data = max == 0xFFFF ? Plp() : VarLength(UInt16(), 0xFFFF);
                    return Decode(type, data, out kind);
                }
                case 0x22: case 0x23: case 0x63:
                {
                    Int32();
                    if (type != 0x22) Position += 5;
                    return Decode(type, VarLength(Int32(), -1), out kind);
                }
                default:
                    throw new NotSupportedException(string.Format("parameter type 0x{0:X2} is not supported", type));
            }
        }

        byte[] VarLength(int length, int nullLength) { return length == nullLength ? null : Bytes(length); }

        byte[] Plp()
        {
            if (Int64() == -1) return null;
            var data = new MemoryStream();
            for (int chunk = Int32(); chunk > 0; chunk = Int32()) data.Write(Bytes(chunk), 0, chunk);
            return data.ToArray();
        }

        static object Decode(byte type, byte[] data, out Kind kind)
        {
            bool binary = type == 0xA5 || type == 0xAD || type == 0x22;
            kind = binary ? Kind.Binary : Kind.String;
            if (data == null) return DBNull.Value;
            if (binary) return data;
            bool unicode = type == 0xE7 || type == 0xEF || type == 0x63;
            return (unicode ? Encoding.Unicode : Encoding.GetEncoding(1252)).GetString(data);
        }

        DateTime DateTimeValue(int length)
        {
            if (length == 4) return Epoch.AddDays(UInt16()).AddMinutes(UInt16());
            int days = Int32();
            return Epoch.AddDays(days).AddMilliseconds(Math.Round((uint)Int32() / 0.3));
        }
    }

    /// <summary>One client connection: reads messages, answers each with one response.</summary>
    class Session
    {
        readonly TcpClient _client;
        readonly Stream _stream;
        readonly Engine _engine;
        int _packetSize = 4096;

        public Session(TcpClient client, Engine engine)
        {
            _client = client;
            _stream = client.GetStream();
            _engine = engine;
        }

        public void Serve()
        {
            try
            {
                for (byte[] message = Receive(out byte type); message != null; message = Receive(out type))
                {
                    var response = new TdsWriter();
                    try
                    {
                        switch (type)
                        {
                            case 0x12: PreLogin(response); break;
                            case 0x10: Login(new TdsReader(message), response); break;
                            case 0x01: Batch(new TdsReader(message), response); break;
                            case 0x03: Rpc(new TdsReader(message), response); break;
                            // An attention only gets a DONE with the attention flag. Requests here
                            // run to completion before the next message is read, so nothing is
                            // cancelled, whereas SQL Server stops the request that is running.
                            case 0x06: response.Done(0xFD, 0x20, 0, 0); break;
                            default: throw new NotSupportedException(string.Format("message type 0x{0:X2} is not supported", type));
                        }
                    }
                    catch (Exception e) when (!(e is IOException))
                    {
                        response = new TdsWriter();
                        response.Error(e.Message);
                        response.Done(0xFD, 0x02, 0, 0);
                    }
                    Send(response.ToArray());
                }
            }
            catch (Exception e) when (e is IOException || e is ObjectDisposedException) { }
            finally { _client.Close(); }
        }

        byte[] Receive(out byte type)
        {
            var message = new MemoryStream();
            var header = new byte[8];
            type = 0;
            while (true)
            {
                if (!ReadFully(header)) return null;
                type = header[0];
                var body = new byte[(header[2] << 8 | header[3]) - 8];
                if (!ReadFully(body)) return null;
                message.Write(body, 0, body.Length);
                if ((header[1] & 0x01) != 0) return message.ToArray();
            }
        }

        bool ReadFully(byte[] buffer)
        {
            for (int read = 0, n; read < buffer.Length; read += n)
                if ((n = _stream.Read(buffer, read, buffer.Length - read)) == 0) return false;
            return true;
        }

        void Send(byte[] payload)
        {
            int offset = 0;
            byte packetId = 1;
            do
            {
                int length = Math.Min(_packetSize - 8, payload.Length - offset);
                bool last = offset + length == payload.Length;
                var packet = new byte[length + 8];
                packet[0] = 0x04;
                packet[1] = (byte)(last ? 0x01 : 0x00);
                packet[2] = (byte)((length + 8) >> 8);
                packet[3] = (byte)(length + 8);
                // Every packet on every connection carries SPID 51, while SQL Server gives each
                // session its own SPID.
                packet[5] = 51;
                packet[6] = packetId++;
                Array.Copy(payload, offset, packet, 8, length);
                _stream.Write(packet, 0, packet.Length);
                offset += length;
            } while (offset < payload.Length);
            _stream.Flush();
        }

        static void PreLogin(TdsWriter response)
        {
            // VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS (off), then their data.
            byte[][] options = { new byte[] { 11, 0, 0, 0, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, new byte[0], new byte[] { 0 } };
            int offset = options.Length * 5 + 1;
            for (int i = 0; i < options.Length; i++)
            {
                response.Byte(i);
                response.Byte(offset >> 8); response.Byte(offset);
                response.Byte(0); response.Byte(options[i].Length);
                offset += options[i].Length;
            }
            response.Byte(0xFF);
            foreach (byte[] option in options) response.Bytes(option);
        }

        void Login(TdsReader login, TdsWriter response)
        {
            login.Position = 8;
            _packetSize = login.Int32();
            login.Position = 68;
            int databaseOffset = login.UInt16(), databaseLength = login.UInt16();
            // The requested database name is echoed in the ENVCHANGE without any check, and the
            // user name and password are never read. SQL Server refuses a login with bad
            // credentials or for a database it cannot open.
            login.Position = databaseOffset;
            string database = Encoding.Unicode.GetString(login.Bytes(databaseLength * 2));
            response.Token(0xE3, w => { w.Byte(1); w.BVarChar(database.Length > 0 ? database : "master"); w.BVarChar("master"); });
            // The reported collation is Latin1_General_CI_AS, but SQLite does the comparing, and
            // its default text comparison is case-sensitive. A WHERE on text can therefore match
            // fewer rows than it would on a case-insensitive SQL Server database.
            response.Token(0xE3, w => { w.Byte(7); w.Byte(5); w.Bytes(TdsWriter.Collation); w.Byte(0); });
            response.Token(0xE3, w => { w.Byte(4); w.BVarChar(_packetSize.ToString()); w.BVarChar("4096"); });
            response.Token(0xAD, w =>
            {
                w.Byte(1);
                w.Bytes(new byte[] { 0x74, 0x00, 0x00, 0x04 });
                w.BVarChar("SQL Server stand-in");
                w.Bytes(new byte[] { 11, 0, 0, 0 });
            });
            response.Done(0xFD, 0, 0, 0);
        }

        void Batch(TdsReader request, TdsWriter response)
        {
            request.SkipHeaders();
            string sql = Encoding.Unicode.GetString(request.Bytes(request.Remaining));
            bool ok = _engine.Execute(sql, new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase), response, 0xFD) == null;
            response.Done(0xFD, ok ? 0 : 0x02, 0, 0);
        }

        void Rpc(TdsReader request, TdsWriter response)
        {
            request.SkipHeaders();
            int nameLength = request.UInt16();
            string procedure = nameLength == 0xFFFF ? (request.UInt16() == 10 ? "sp_executesql" : "?") : Encoding.Unicode.GetString(request.Bytes(nameLength * 2));
            request.UInt16();
            var values = new List<object>();
            var variables = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            var outputs = new List<Tuple<int, string, Kind>>();
            while (request.Remaining > 0)
            {
                string name = request.BVarChar();
                bool output = (request.Byte() & 0x01) != 0;
                object value = request.TypedValue(out Kind kind);
                values.Add(value);
                if (name.Length > 0) variables[name] = value;
                if (output) outputs.Add(Tuple.Create(values.Count - 1, name, kind));
            }
            // Only sp_executesql is served here. Any other procedure name gets the not-found
            // error, where SQL Server would run the procedure.
            if (!string.Equals(procedure, "sp_executesql", StringComparison.OrdinalIgnoreCase) || values.Count == 0)
            {
                response.Error("Could not find stored procedure '" + procedure + "'.");
                response.Done(0xFE, 0x02, 0xE0, 0);
                return;
            }
            bool ok = _engine.Execute(Convert.ToString(values[0]), variables, response, 0xFF) == null;
            if (ok)
            {
                response.Byte(0x79);
                response.Int32(0);
                foreach (var output in outputs)
                {
                    response.Byte(0xAC);
                    response.UInt16(output.Item1);
                    response.BVarChar(output.Item2);
                    response.Byte(0x01);
                    response.Int32(0);
                    response.UInt16(0x0001);
                    response.TypeInfo(output.Item3);
                    response.Value(output.Item3, variables[output.Item2]);
                }
            }
            response.Done(0xFE, ok ? 0 : 0x02, 0xE0, 0);
        }
    }

    /// <summary>Runs T-SQL on the SQLite database, one request at a time.</summary>
    class Engine
    {
        static readonly HashSet<string> StatementStarts = new HashSet<string> { "SELECT", "INSERT", "UPDATE", "DELETE", "SET", "CREATE", "DROP", "USE" };
        const RegexOptions Words = RegexOptions.IgnoreCase | RegexOptions.Singleline;
        readonly SqliteConnection _db;

        public Engine(SqliteConnection db) { _db = db; }

        /// <summary>Runs the statements of a batch in order, writing their results; stops at the first error,
        /// which it writes as an ERROR token and returns (null when all ran).</summary>
        public string Execute(string sql, Dictionary<string, object> variables, TdsWriter response, int doneToken)
        {
            var literals = new List<string>();
            long rowCount = 0;
            lock (_db)
            {
                foreach (string statement in Split(Mask(sql, literals)))
                {
                    try
                    {
                        rowCount = Run(statement.Trim(), literals, variables, response, doneToken, rowCount);
                    }
                    catch (Exception e)
                    {
                        // The batch ends at the first failing statement. SQL Server by default
                        // goes on with the next statement after a statement-level error such as a
                        // constraint violation.
                        response.Error(e.Message);
                        response.Done(doneToken, 0x02, 0, 0);
                        return e.Message;
                    }
                }
            }
            return null;
        }

        /// <summary>Drops comments and the database and dbo parts of names, and puts each string literal and
        /// [bracketed] name aside as \u0001n\u0001, so that the rest reads as plain words.</summary>
        static string Mask(string sql, List<string> literals)
        {
            Func<string, string> aside = literal => { literals.Add(literal); return "\u0001" + (literals.Count - 1) + "\u0001"; };
            sql = Regex.Replace(sql, @"--[^\n]*|/\*.*?\*/|(?<!\w)N?'(?:[^']|'')*'", m =>
                m.Value.StartsWith("-") || m.Value.StartsWith("/") ? " " : aside(m.Value.TrimStart('N', 'n')), RegexOptions.Singleline);
            sql = Regex.Replace(sql, @"(?:(?:\[\w+\]|\b\w+)\s*\.\s*)?(?:\[dbo\]|\bdbo)\s*\.\s*", "", RegexOptions.IgnoreCase);
            return Regex.Replace(sql, @"\[([^\]]*)\]", m => aside("\"" + m.Groups[1].Value.Replace("\"", "\"\"") + "\""));
        }

        /// <summary>Splits a batch into statements at ';' and at the words that start a statement, as T-SQL
        /// allows statements to follow each other without a separator.</summary>
        static IEnumerable<string> Split(string sql)
        {
            int depth = 0, start = 0;
            string first = null, previous = null;
            bool sawSet = false, sawValues = false;
            foreach (Match match in Regex.Matches(sql, @"[();]|(?<![@\w])[A-Za-z_]\w*"))
            {
                string word = match.Value.ToUpperInvariant();
                if (word == "(") depth++;
                else if (word == ")") depth--;
                else if (depth == 0)
                {
                    bool starts = word == ";" || first != null && StatementStarts.Contains(word)
                        && !(word == "SET" && first == "UPDATE" && !sawSet)
                        && !(word == "SELECT" && (first == "INSERT" && !sawValues || previous == "UNION" || previous == "ALL"));
                    if (starts)
                    {
                        yield return sql.Substring(start, match.Index - start);
                        start = word == ";" ? match.Index + 1 : match.Index;
                        first = null;
                        sawSet = sawValues = false;
                    }
                    if (word != ";" && first == null) first = word;
                    sawSet |= word == "SET";
                    sawValues |= word == "VALUES";
                }
                previous = word;
            }
            yield return sql.Substring(start);
        }

        /// <summary>Runs one statement and returns the new @@ROWCOUNT.</summary>
        long Run(string text, List<string> literals, Dictionary<string, object> variables, TdsWriter response, int doneToken, long rowCount)
        {
            if (text.Length == 0) return rowCount;
            text = Regex.Replace(text, @"@@ROWCOUNT\b", rowCount.ToString(CultureInfo.InvariantCulture), Words);
            text = Regex.Replace(text, @"\bSCOPE_IDENTITY\s*\(\s*\)|@@IDENTITY\b", "last_insert_rowid()", Words);
            text = Regex.Replace(text, @"\bGETUTCDATE\s*\(\s*\)", "strftime('%Y-%m-%d %H:%M:%f','now')", Words);
            text = Regex.Replace(text, @"\bint\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)(?:\s+NOT\s+NULL|\s+PRIMARY\s+KEY)*", "INTEGER PRIMARY KEY AUTOINCREMENT NOT NULL", Words);
            string verb = Regex.Match(text, @"^\w+").Value.ToUpperInvariant();
            Match assignment = Regex.Match(text, @"^(SET|SELECT)\s+(@\w+)\s*=\s*(.*)$", Words);
            if (assignment.Success)
            {
                long rows = 0;
                using (SqliteCommand command = Command("SELECT " + assignment.Groups[3].Value, literals, variables))
                using (SqliteDataReader reader = command.ExecuteReader())
                    for (; reader.Read(); rows++) variables[assignment.Groups[2].Value] = reader.GetValue(0);
                if (verb == "SELECT") response.Done(doneToken, 0x11, 0xC1, rows);
                return rows;
            }
            // Other SET statements and USE change nothing here. Row counts are still sent after
            // SET NOCOUNT ON, and USE does not switch the database as it does on SQL Server.
            if (verb == "SET" || verb == "USE") return rowCount;
            using (SqliteCommand command = Command(text, literals, variables))
            {
                if (verb == "SELECT") return Query(command, response, doneToken);
                int count = command.ExecuteNonQuery();
                int curCmd = verb == "INSERT" ? 0xC3 : verb == "DELETE" ? 0xC4 : verb == "UPDATE" ? 0xC5 : 0;
                response.Done(doneToken, curCmd == 0 ? 0x01 : 0x11, curCmd, curCmd == 0 ? 0 : count);
                return Math.Max(count, 0);
            }
        }

        /// <summary>A SQLite command for the statement, its variables bound and its literals put back.</summary>
        SqliteCommand Command(string text, List<string> literals, Dictionary<string, object> variables)
        {
            SqliteCommand command = _db.CreateCommand();
            foreach (string name in Regex.Matches(text, @"(?<!@)@\w+").Cast<Match>().Select(m => m.Value).Distinct(StringComparer.OrdinalIgnoreCase))
            {
                if (!variables.TryGetValue(name, out object value)) throw new InvalidOperationException("Must declare the scalar variable \"" + name + "\".");
                command.Parameters.Add(new SqliteParameter(name, value ?? DBNull.Value));
            }
            command.CommandText = Regex.Replace(text, "\u0001(\\d+)\u0001", m => literals[int.Parse(m.Groups[1].Value)]);
            return command;
        }

        /// <summary>Sends the rows of a SELECT as one result set, typed from the columns' declared types.</summary>
        static long Query(SqliteCommand command, TdsWriter response, int doneToken)
        {
            using (SqliteDataReader reader = command.ExecuteReader())
            {
                var rows = new List<object[]>();
                while (reader.Read())
                {
                    var row = new object[reader.FieldCount];
                    reader.GetValues(row);
                    rows.Add(row);
                }
                var kinds = new Kind[reader.FieldCount];
                var widths = new int[reader.FieldCount];
                response.Byte(0x81);
                response.UInt16(reader.FieldCount);
                for (int i = 0; i < reader.FieldCount; i++)
                {
                    string type = reader.GetDataTypeName(i) ?? "";
                    kinds[i] = KindOf(type.ToLowerInvariant(), rows.Select(row => row[i]).Where(v => !(v is DBNull) && v != null).ToList());
                    Match fixedWidth = Regex.Match(type, @"^n?char\s*\(\s*(\d+)", RegexOptions.IgnoreCase);
                    widths[i] = fixedWidth.Success ? int.Parse(fixedWidth.Groups[1].Value) : 0;
                    response.Int32(0);
                    // Every column is flagged nullable whatever its declaration, and its type
                    // comes from SQLite's declared type name, so any string column goes out as
                    // nvarchar(max). SQL Server sends each column's own type, length and
                    // nullability.
                    response.UInt16(0x0001);
                    response.TypeInfo(kinds[i]);
                    response.BVarChar(reader.GetName(i));
                }
                foreach (object[] row in rows)
                {
                    response.Byte(0xD1);
                    for (int i = 0; i < row.Length; i++)
                        response.Value(kinds[i], widths[i] > 0 && row[i] is string text ? text.PadRight(widths[i]) : row[i]);
                }
                response.Done(doneToken, 0x11, 0xC1, rows.Count);
                return rows.Count;
            }
        }

        static Kind KindOf(string type, List<object> values)
        {
            if (type.Contains("bigint")) return Kind.BigInt;
            if (type.Contains("int")) return Kind.Int;
            if (type.Contains("bit")) return Kind.Bit;
            if (type.Contains("date") || type.Contains("time")) return Kind.DateTime;
            if (type.Contains("char") || type.Contains("text")) return Kind.String;
            if (type.Contains("binary") || type.Contains("image") || type.Contains("blob")) return Kind.Binary;
            if (type.Contains("float") || type.Contains("real")) return Kind.Float;
            object sample = values.FirstOrDefault();
            if (sample is long || sample is int) return values.All(v => Math.Abs(Convert.ToInt64(v)) <= int.MaxValue) ? Kind.Int : Kind.BigInt;
            return sample is double ? Kind.Float : sample is byte[] ? Kind.Binary : sample is DateTime ? Kind.DateTime : sample is bool ? Kind.Bit : Kind.String;
        }
    }
}
