// STAND-IN for SQL Server Express (instance SQLEXPRESS), which cannot be had on these machines.
// It speaks SQL Server's protocol (TDS 7.4) to the program's unchanged System.Data.SqlClient and hands
// the SQL to SQLite through Microsoft.Data.Sqlite: one database file per catalog in a data folder.
// A CALDAVIO catalog with no file yet is created from the T-SQL schema script.
//
//   dotnet SqlServerStandIn.dll <tcp-port> <data-folder> <schema.sql>
//
// It listens on 127.0.0.1 only and answers the SQL Server Browser request (UDP 1434) for SQLEXPRESS
// with that port, so ".\SQLEXPRESS" resolves as on Windows. Any login is accepted.
using System.Globalization;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

static class Program
{
    internal static int Port;
    internal static string DataFolder;
    internal static string SchemaPath;
    static readonly object CreateLock = new object();

    static int Main(string[] args)
    {
        if (args.Length < 3)
        {
            Console.Error.WriteLine("usage: SqlServerStandIn <tcp-port> <data-folder> <schema.sql>");
            return 2;
        }
        Port = int.Parse(args[0], CultureInfo.InvariantCulture);
        DataFolder = Path.GetFullPath(args[1]);
        SchemaPath = Path.GetFullPath(args[2]);
        Directory.CreateDirectory(DataFolder);
        Open("CALDAVIO").Dispose();

        var listener = new TcpListener(IPAddress.Loopback, Port);
        listener.Start();
        new Thread(Browser) { IsBackground = true }.Start();
        Console.WriteLine($"SQL Server stand-in: SQLEXPRESS on 127.0.0.1:{Port}, data in {DataFolder}");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            new Thread(() => new Session(client).Run()) { IsBackground = true }.Start();
        }
    }

    // SQL Server Browser (SSRP): CLNT_UCAST_INST (0x04) or CLNT_UCAST_EX (0x03) gets SVR_RESP (0x05).
    static void Browser()
    {
        using var udp = new UdpClient(new IPEndPoint(IPAddress.Loopback, 1434));
        while (true)
        {
            var from = new IPEndPoint(IPAddress.Any, 0);
            byte[] request = udp.Receive(ref from);
            // Only the unicast requests are answered. SQL Server Browser also answers the
            // broadcast request (0x02) and the dedicated admin connection request (0x0F), which
            // are dropped here, and it lists every instance for 0x03, where this answers with
            // SQLEXPRESS alone.
            if (request.Length == 0 || (request[0] != 0x04 && request[0] != 0x03)) continue;
            string instance = Encoding.ASCII.GetString(request, 1, request.Length - 1).TrimEnd('\0');
            if (request[0] == 0x04 && !instance.Equals("SQLEXPRESS", StringComparison.OrdinalIgnoreCase)) continue;
            byte[] text = Encoding.ASCII.GetBytes(
                $"ServerName;{Dns.GetHostName()};InstanceName;SQLEXPRESS;IsClustered;No;Version;15.0.2000.5;tcp;{Port};;");
            var answer = new byte[3 + text.Length];
            answer[0] = 0x05;
            BitConverter.GetBytes((ushort)text.Length).CopyTo(answer, 1);
            text.CopyTo(answer, 3);
            udp.Send(answer, answer.Length, from);
        }
    }

    // Opens a catalog's SQLite file; CALDAVIO is created from the schema script the first time.
    internal static SqliteConnection Open(string catalog)
    {
        string file = Path.Combine(DataFolder, catalog.ToUpperInvariant() + ".db");
        lock (CreateLock)
        {
            // A catalog other than CALDAVIO that has no file gets a new empty SQLite file, because
            // Microsoft.Data.Sqlite opens in read-write-create mode by default. A login naming an
            // unknown database therefore succeeds here, where SQL Server refuses it with error
            // 4060.
            bool create = !File.Exists(file) && catalog.Equals("CALDAVIO", StringComparison.OrdinalIgnoreCase);
            var db = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, DefaultTimeout = 30 }.ToString());
            db.Open();
            Sql.Register(db, catalog);
            if (create)
            {
                using var tx = db.BeginTransaction();
                foreach (string batch in Regex.Split(File.ReadAllText(SchemaPath), @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase))
                {
                    if (batch.Trim().Length == 0) continue;
                    using (var cmd = db.CreateCommand())
                    {
                        cmd.Transaction = tx;
                        cmd.CommandText = Sql.TranslateDdl(Sql.Translate(batch));
                        cmd.ExecuteNonQuery();
                    }
                    Sql.AddDateTriggers(db, tx);
                }
                tx.Commit();
            }
            return db;
        }
    }
}

// What SQLite needs of the T-SQL that the schema and the program send.
static class Sql
{
    internal const string IsoFormat = "yyyy-MM-dd HH:mm:ss.fff";
    static readonly DateTime Base = new DateTime(1900, 1, 1);
    static readonly string[] DateFormats =
    {
        IsoFormat, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff", "yyyyMMdd",
        "M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm tt", "M/d/yyyy H:mm", "M/d/yyyy",
        "h:mm:ss tt", "H:mm:ss", "h:mm tt", "H:mm",
    };

    internal static void Register(SqliteConnection db, string catalog)
    {
        db.CreateFunction("tsql_date", (string text) => text == null ? null : ToIso(text));
        db.CreateFunction("db_name", () => catalog);
        db.CreateFunction("getdate", () => DateTime.Now.ToString(IsoFormat, CultureInfo.InvariantCulture));
    }

    // Date text as SQL Server reads it (month first; a time alone falls on 1900-01-01), stored as
    // ISO text so that ORDER BY a date column sorts by date.
    internal static string ToIso(string text)
    {
        text = text.Trim();
        if (text.Length == 0) return Base.ToString(IsoFormat, CultureInfo.InvariantCulture);
        if (!DateTime.TryParseExact(text, DateFormats, CultureInfo.InvariantCulture,
                DateTimeStyles.NoCurrentDateDefault | DateTimeStyles.AllowWhiteSpaces, out DateTime d))
            throw new InvalidOperationException("Conversion failed when converting date and/or time from character string.");
        if (d.Year == 1) d = Base.Add(d.TimeOfDay);
        return d.ToString(IsoFormat, CultureInfo.InvariantCulture);
    }

    internal static DateTime ParseIso(string text) =>
        DateTime.ParseExact(ToIso(text), IsoFormat, CultureInfo.InvariantCulture);

    // N'...' loses its N and [name] becomes "name"; string literals and comments pass unchanged.
    internal static string Translate(string sql)
    {
        var sb = new StringBuilder(sql.Length);
        for (int i = 0; i < sql.Length; i++)
        {
            char c = sql[i];
            if (c == '\'')
            {
                int end = i + 1;
                while (end < sql.Length && !(sql[end] == '\'' && (end + 1 >= sql.Length || sql[end + 1] != '\''))) end += sql[end] == '\'' ? 2 : 1;
                sb.Append(sql, i, Math.Min(end, sql.Length - 1) - i + 1);
                i = end;
            }
            else if ((c == 'N' || c == 'n') && i + 1 < sql.Length && sql[i + 1] == '\'' && (i == 0 || !char.IsLetterOrDigit(sql[i - 1]) && sql[i - 1] != '_'))
                continue;
            else if (c == '[')
            {
                int end = sql.IndexOf(']', i);
                if (end < 0) end = sql.Length;
                sb.Append('"').Append(sql, i + 1, end - i - 1).Append('"');
                i = end;
            }
            else if (c == '-' && i + 1 < sql.Length && sql[i + 1] == '-')
            {
                int end = sql.IndexOf('\n', i);
                if (end < 0) end = sql.Length - 1;
                sb.Append(sql, i, end - i + 1);
                i = end;
            }
            else sb.Append(c);
        }
        return sb.ToString();
    }

    // CREATE TABLE: IDENTITY keys become SQLite's own, text compares case-insensitively.
    internal static string TranslateDdl(string sql)
    {
        // The IDENTITY seed and increment are dropped, and SQLite's AUTOINCREMENT counts from 1 in
        // steps of 1. IDENTITY(100, 5) numbers rows 1, 2, 3 here, where SQL Server gives 100, 105,
        // 110.
        sql = Regex.Replace(sql, @"\b(BIG)?INT\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)\s*(NOT\s+NULL\s+)?PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase);
        // SQLite's NOCASE folds only ASCII letters, so 'É' and 'é' compare unequal here.
        // SQL_Latin1_General_CP1_CI_AS treats them as equal.
        sql = Regex.Replace(sql, @"\b(N?VARCHAR|N?CHAR)\s*\(\s*(\d+|MAX)\s*\)", "$0 COLLATE NOCASE", RegexOptions.IgnoreCase);
        return Regex.Replace(sql, @"\bdbo\.", "", RegexOptions.IgnoreCase);
    }

    // Each DATETIME column keeps ISO text: whatever is written there is read as SQL Server reads it.
    internal static void AddDateTriggers(SqliteConnection db, SqliteTransaction tx)
    {
        var columns = new List<(string Table, string Column)>();
        using (var cmd = db.CreateCommand())
        {
            cmd.Transaction = tx;
            cmd.CommandText = "SELECT m.name, p.name FROM sqlite_master AS m JOIN pragma_table_info(m.name) AS p " +
                              "WHERE m.type = 'table' AND upper(p.type) IN ('DATETIME', 'SMALLDATETIME', 'DATE', 'DATETIME2')";
            using var r = cmd.ExecuteReader();
            while (r.Read()) columns.Add((r.GetString(0), r.GetString(1)));
        }
        foreach (var (table, column) in columns)
        {
            using var cmd = db.CreateCommand();
            cmd.Transaction = tx;
            string set = $"UPDATE \"{table}\" SET \"{column}\" = tsql_date(\"{column}\") WHERE rowid = NEW.rowid;";
            cmd.CommandText =
                $"CREATE TRIGGER IF NOT EXISTS \"{table}_{column}_ins\" AFTER INSERT ON \"{table}\" BEGIN {set} END;" +
                $"CREATE TRIGGER IF NOT EXISTS \"{table}_{column}_upd\" AFTER UPDATE OF \"{column}\" ON \"{table}\" BEGIN {set} END;";
            cmd.ExecuteNonQuery();
        }
    }
}

// One client connection: TDS messages in, token streams out.
sealed class Session
{
    const byte Batch = 0x01, Rpc = 0x03, Reply = 0x04, Attention = 0x06, Login7 = 0x10, PreLogin = 0x12;
    const ushort DoneMore = 0x1, DoneError = 0x2, DoneCount = 0x10, DoneAttn = 0x20;
    static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 }; // SQL_Latin1_General_CP1_CI_AS

    readonly TcpClient client;
    readonly NetworkStream stream;
    int packetSize = 4096;
    byte packetId;
    SqliteConnection db;
    string catalog = "master";

    internal Session(TcpClient client)
    {
        this.client = client;
        stream = client.GetStream();
    }

    internal void Run()
    {
        try
        {
            while (true)
            {
                var (type, body) = ReadMessage();
                if (body == null) break;
                switch (type)
                {
                    case PreLogin: SendPreLogin(); break;
                    case Login7: DoLogin(body); break;
                    case Batch: DoBatch(body); break;
                    case Rpc: DoRpc(body); break;
                    case Attention:
                        var w = new Tokens();
                        w.Done(0xFD, DoneAttn, 0, 0);
                        Send(w);
                        break;
                    default:
                        var e = new Tokens();
                        e.Error(50000, "The stand-in does not handle TDS message type " + type + ".");
                        e.Done(0xFD, DoneError, 0, 0);
                        Send(e);
                        break;
                }
            }
        }
        catch (IOException) { }
        catch (Exception ex) { Console.Error.WriteLine(ex); }
        finally
        {
            db?.Dispose();
            client.Dispose();
        }
    }

    (byte, byte[]) ReadMessage()
    {
        var body = new MemoryStream();
        byte type = 0;
        while (true)
        {
            byte[] header = ReadExactly(8);
            if (header == null) return (0, null);
            type = header[0];
            int length = header[2] << 8 | header[3];
            byte[] data = ReadExactly(length - 8);
            if (data == null) return (0, null);
            body.Write(data);
            if ((header[1] & 0x01) != 0) return (type, body.ToArray());
        }
    }

    byte[] ReadExactly(int count)
    {
        var buffer = new byte[count];
        int read = 0;
        while (read < count)
        {
            int n = stream.Read(buffer, read, count - read);
            if (n == 0) return null;
            read += n;
        }
        return buffer;
    }

    void Send(Tokens tokens) => Send(tokens.ToArray());

    void Send(byte[] data)
    {
        int offset = 0;
        do
        {
            int chunk = Math.Min(packetSize - 8, data.Length - offset);
            bool last = offset + chunk >= data.Length;
            var packet = new byte[chunk + 8];
            packet[0] = Reply;
            packet[1] = (byte)(last ? 0x01 : 0x00);
            packet[2] = (byte)((chunk + 8) >> 8);
            packet[3] = (byte)(chunk + 8);
            packet[6] = ++packetId;
            Array.Copy(data, offset, packet, 8, chunk);
            stream.Write(packet);
            offset += chunk;
        } while (offset < data.Length);
    }

    // PRELOGIN answer: version 15.0.2000, no encryption, no MARS.
    void SendPreLogin()
    {
        // Encryption is always answered with 0x02 (not supported), whatever the client asked for,
        // so no TLS handshake follows. SQL Server negotiates encryption, and a client that demands
        // it cannot connect here.
        byte[][] options = { new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }, new byte[] { 0x02 }, new byte[] { 0 }, new byte[4], new byte[] { 0 } };
        var ms = new MemoryStream();
        int offset = options.Length * 5 + 1;
        for (int i = 0; i < options.Length; i++)
        {
            ms.WriteByte((byte)i);
            ms.WriteByte((byte)(offset >> 8)); ms.WriteByte((byte)offset);
            ms.WriteByte(0); ms.WriteByte((byte)options[i].Length);
            offset += options[i].Length;
        }
        ms.WriteByte(0xFF);
        foreach (var option in options) ms.Write(option);
        Send(ms.ToArray());
    }

    void DoLogin(byte[] p)
    {
        string Field(int at) => Encoding.Unicode.GetString(p, BitConverter.ToUInt16(p, at), BitConverter.ToUInt16(p, at + 2) * 2);
        int requested = BitConverter.ToInt32(p, 8);
        if (requested >= 512 && requested <= 32767) packetSize = requested;
        string database = Field(68);
        if (database.Length > 0) catalog = database;
        var w = new Tokens();
        try
        {
            db = Program.Open(catalog);
        }
        catch (Exception ex)
        {
            w.Error(4060, $"Cannot open database \"{catalog}\" requested by the login. {ex.Message}", 11);
            w.Done(0xFD, DoneError, 0, 0);
            Send(w);
            return;
        }
        w.EnvChange(1, catalog, "master");
        w.EnvChangeCollation(Collation);
        w.EnvChange(2, "us_english", "");
        w.EnvChange(4, packetSize.ToString(CultureInfo.InvariantCulture), "4096");
        w.LoginAck();
        if ((p[27] & 0x10) != 0) w.Byte(0xAE).Byte(0xFF); // FEATUREEXTACK: no feature taken
        w.Done(0xFD, 0, 0, 0);
        Send(w);
    }

    static int SkipHeaders(byte[] body) => BitConverter.ToInt32(body, 0);

    void DoBatch(byte[] body)
    {
        int start = SkipHeaders(body);
        string sql = Encoding.Unicode.GetString(body, start, body.Length - start);
        var w = new Tokens();
        Execute(w, sql, new List<SqliteParameter>(), 0xFD);
        w.EndWithoutMore();
        Send(w);
    }

    void DoRpc(byte[] body)
    {
        var r = new Reader(body, SkipHeaders(body));
        ushort nameLength = r.UShort();
        string proc = nameLength == 0xFFFF ? (r.UShort() == 10 ? "sp_executesql" : "?") : r.Unicode(nameLength);
        r.UShort(); // option flags
        var values = new List<(string Name, object Value)>();
        while (!r.End) values.Add(r.Parameter());
        var w = new Tokens();
        // Only sp_executesql runs, recognised by name or by procedure id 10. SQL Server also runs
        // sp_prepexec, the cursor procedures and stored procedures by name, which all get error
        // 2812 here. Output parameters are never sent back.
        if (!proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) || values.Count < 1)
        {
            w.Error(2812, $"Could not find stored procedure '{proc}'.");
            w.Done(0xFE, DoneError, 0, 0);
            Send(w);
            return;
        }
        var parameters = values.Skip(2).Select(v => new SqliteParameter(v.Name, v.Value ?? DBNull.Value)).ToList();
        bool ok = Execute(w, (string)values[0].Value, parameters, 0xFF);
        w.ReturnStatus(0);
        w.Done(0xFE, ok ? (ushort)0 : DoneError, 0, 0);
        Send(w);
    }

    // Runs the statements and writes their results; a failure becomes an ERROR token.
    bool Execute(Tokens w, string sql, List<SqliteParameter> parameters, byte doneToken)
    {
        try
        {
            using var cmd = db.CreateCommand();
            // Only N prefixes and bracketed names are rewritten before SQLite sees the text. T-SQL
            // that SQLite lacks, such as SELECT TOP or DECLARE, reaches SQLite as it is and fails
            // with an error SQL Server would not raise.
            cmd.CommandText = Sql.Translate(sql);
            cmd.Parameters.AddRange(parameters);
            using var r = cmd.ExecuteReader();
            bool any = false;
            do
            {
                if (r.FieldCount == 0) continue;
                any = true;
                var rows = new List<object[]>();
                while (r.Read())
                {
                    var row = new object[r.FieldCount];
                    for (int i = 0; i < row.Length; i++) row[i] = r.IsDBNull(i) ? null : r.GetValue(i);
                    rows.Add(row);
                }
                var columns = Enumerable.Range(0, r.FieldCount).Select(i => Column.For(r.GetName(i), SafeTypeName(r, i), rows, i)).ToArray();
                w.ColMetadata(columns);
                foreach (var row in rows) w.Row(columns, row);
                w.Done(doneToken, DoneMore | DoneCount, 0xC1, rows.Count);
            } while (r.NextResult());
            if (!any || r.RecordsAffected >= 0)
                w.Done(doneToken, (ushort)(DoneMore | (r.RecordsAffected >= 0 ? DoneCount : 0)), 0xC3, Math.Max(r.RecordsAffected, 0));
            return true;
        }
        catch (Exception ex) when (ex is SqliteException || ex is InvalidOperationException || ex is FormatException || ex is OverflowException || ex is InvalidCastException)
        {
            string message = ex.Message.Split('\n')[0];
            var quoted = Regex.Match(message, @"^SQLite Error \d+: '(.*)'\.$");
            if (quoted.Success) message = quoted.Groups[1].Value;
            // Every failure is reported as error 50000 at severity 16. A caller testing
            // SqlException.Number for SQL Server's own numbers, such as 2627 for a duplicate key,
            // never sees them.
            w.Error(50000, message);
            w.Done(doneToken, DoneMore | DoneError, 0xC1, 0);
            return false;
        }
    }

    static string SafeTypeName(SqliteDataReader r, int i)
    {
        try { return r.GetDataTypeName(i); } catch { return ""; }
    }
}

enum Kind { Int, BigInt, Bit, Float, DateTime, NVarChar, NVarCharMax }

sealed class Column
{
    internal string Name;
    internal Kind Kind;

    // The declared type decides; a computed column takes the type of its first value.
    internal static Column For(string name, string declared, List<object[]> rows, int index)
    {
        string t = (declared ?? "").ToUpperInvariant();
        Kind kind;
        if (t.Contains("BIGINT")) kind = Kind.BigInt;
        else if (t.Contains("INT")) kind = Kind.Int;
        else if (t.StartsWith("BIT")) kind = Kind.Bit;
        else if (t.Contains("FLOAT") || t.Contains("REAL") || t.Contains("MONEY") || t.Contains("DECIMAL") || t.Contains("NUMERIC") || t.Contains("DOUBLE")) kind = Kind.Float;
        else if (t.Contains("DATE")) kind = Kind.DateTime;
        else if (t.Length == 0)
        {
            object first = rows.Select(row => row[index]).FirstOrDefault(v => v != null);
            kind = first is long l ? (l >= int.MinValue && l <= int.MaxValue ? Kind.Int : Kind.BigInt)
                 : first is double ? Kind.Float : Kind.NVarChar;
        }
        else kind = Kind.NVarChar;
        if (kind == Kind.NVarChar && (t.Contains("MAX") || rows.Any(row => row[index] is string s && s.Length > 4000)))
            kind = Kind.NVarCharMax;
        return new Column { Name = name, Kind = kind };
    }
}

// Writes TDS tokens (little-endian) into one response.
sealed class Tokens
{
    readonly MemoryStream ms = new MemoryStream();
    int lastDoneStatus = -1;

    internal byte[] ToArray() => ms.ToArray();
    internal Tokens Byte(byte b) { ms.WriteByte(b); return this; }
    Tokens UShort(int v) { ms.Write(BitConverter.GetBytes((ushort)v)); return this; }
    Tokens Int(int v) { ms.Write(BitConverter.GetBytes(v)); return this; }
    Tokens Long(long v) { ms.Write(BitConverter.GetBytes(v)); return this; }
    Tokens BVarChar(string s) { Byte((byte)s.Length); ms.Write(Encoding.Unicode.GetBytes(s)); return this; }
    Tokens UsVarChar(string s) { UShort(s.Length); ms.Write(Encoding.Unicode.GetBytes(s)); return this; }

    byte[] Build(Action<Tokens> body)
    {
        var inner = new Tokens();
        body(inner);
        return inner.ToArray();
    }

    internal void EnvChange(byte type, string newValue, string oldValue)
    {
        byte[] data = Build(t => t.Byte(type).BVarChar(newValue).BVarChar(oldValue));
        Byte(0xE3).UShort(data.Length);
        ms.Write(data);
    }

    internal void EnvChangeCollation(byte[] collation)
    {
        Byte(0xE3).UShort(3 + collation.Length).Byte(7).Byte((byte)collation.Length);
        ms.Write(collation);
        Byte(0);
    }

    internal void LoginAck()
    {
        byte[] data = Build(t => { t.Byte(1).Byte(0x74).Byte(0).Byte(0).Byte(4).BVarChar("Microsoft SQL Server").Byte(15).Byte(0).Byte(0x07).Byte(0xD0); });
        Byte(0xAD).UShort(data.Length);
        ms.Write(data);
    }

    internal void Error(int number, string message, byte severity = 16)
    {
        byte[] data = Build(t => t.Int(number).Byte(1).Byte(severity).UsVarChar(message).BVarChar("SQLEXPRESS").BVarChar("").Int(1));
        Byte(0xAA).UShort(data.Length);
        ms.Write(data);
    }

    internal void ReturnStatus(int value) => Byte(0x79).Int(value);

    internal void Done(byte token, ushort status, ushort command, long count)
    {
        Byte(token);
        lastDoneStatus = (int)ms.Position;
        UShort(status).UShort(command).Long(count);
    }

    // The last DONE of a batch closes the response.
    internal void EndWithoutMore()
    {
        if (lastDoneStatus < 0) { Done(0xFD, 0, 0, 0); return; }
        byte[] buffer = ms.GetBuffer();
        buffer[lastDoneStatus] &= unchecked((byte)~0x01);
    }

    internal void ColMetadata(Column[] columns)
    {
        Byte(0x81).UShort(columns.Length);
        foreach (var c in columns)
        {
            Int(0).UShort(0x0001 | 0x0008); // user type; flags: nullable, updatable unknown
            switch (c.Kind)
            {
                case Kind.Int: Byte(0x26).Byte(4); break;
                case Kind.BigInt: Byte(0x26).Byte(8); break;
                case Kind.Bit: Byte(0x68).Byte(1); break;
                case Kind.Float: Byte(0x6D).Byte(8); break;
                case Kind.DateTime: Byte(0x6F).Byte(8); break;
                // Every text column is announced as nvarchar(4000) whatever length was declared,
                // and varchar columns are also sent as nvarchar. The flags above mark every column
                // nullable, whereas SQL Server reports the declared type, length and nullability.
                case Kind.NVarChar: Byte(0xE7).UShort(8000); ms.Write(new byte[] { 0x09, 0x04, 0xD0, 0x00, 0x34 }); break;
                case Kind.NVarCharMax: Byte(0xE7).UShort(0xFFFF); ms.Write(new byte[] { 0x09, 0x04, 0xD0, 0x00, 0x34 }); break;
            }
            BVarChar(c.Name);
        }
    }

    internal void Row(Column[] columns, object[] values)
    {
        Byte(0xD1);
        var inv = CultureInfo.InvariantCulture;
        for (int i = 0; i < columns.Length; i++)
        {
            object v = values[i];
            switch (columns[i].Kind)
            {
                case Kind.Int:
                    if (v == null) Byte(0); else Byte(4).Int(Convert.ToInt32(v, inv));
                    break;
                case Kind.BigInt:
                    if (v == null) Byte(0); else Byte(8).Long(Convert.ToInt64(v, inv));
                    break;
                case Kind.Bit:
                    if (v == null) Byte(0); else Byte(1).Byte((byte)(Convert.ToInt64(v, inv) != 0 ? 1 : 0));
                    break;
                case Kind.Float:
                    if (v == null) Byte(0); else { Byte(8); ms.Write(BitConverter.GetBytes(Convert.ToDouble(v, inv))); }
                    break;
                case Kind.DateTime:
                    if (v == null) { Byte(0); break; }
                    DateTime d = Sql.ParseIso(Convert.ToString(v, inv));
                    int days = (d.Date - new DateTime(1900, 1, 1)).Days;
                    long ticks = (long)Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3);
                    if (ticks >= 300L * 86400) { days++; ticks = 0; }
                    Byte(8).Int(days).Int((int)ticks);
                    break;
                case Kind.NVarChar:
                    if (v == null) { UShort(0xFFFF); break; }
                    byte[] text = Encoding.Unicode.GetBytes(Convert.ToString(v, inv));
                    UShort(text.Length);
                    ms.Write(text);
                    break;
                case Kind.NVarCharMax:
                    if (v == null) { Long(-1); break; }
                    byte[] big = Encoding.Unicode.GetBytes(Convert.ToString(v, inv));
                    Long(big.Length);
                    if (big.Length > 0) { Int(big.Length); ms.Write(big); }
                    Int(0);
                    break;
            }
        }
    }
}

// Reads the parameters of an RPC request (sp_executesql).
sealed class Reader
{
    readonly byte[] b;
    int pos;

    internal Reader(byte[] body, int start) { b = body; pos = start; }
    internal bool End => pos >= b.Length;
    internal byte Byte() => b[pos++];
    internal ushort UShort() { ushort v = BitConverter.ToUInt16(b, pos); pos += 2; return v; }
    int Int() { int v = BitConverter.ToInt32(b, pos); pos += 4; return v; }
    byte[] Bytes(int n) { var v = new byte[n]; Array.Copy(b, pos, v, 0, n); pos += n; return v; }
    internal string Unicode(int chars) => Encoding.Unicode.GetString(Bytes(chars * 2));

    internal (string, object) Parameter()
    {
        string name = Unicode(Byte());
        Byte(); // status flags
        byte type = Byte();
        object value;
        switch (type)
        {
            case 0x26: case 0x68: case 0x6D: case 0x6F: case 0x6E: // INTN, BITN, FLTN, DATETIMN, MONEYN
                Byte();
                value = Fixed(type, Byte());
                break;
            case 0x30: value = Fixed(0x26, 1); break;
            case 0x34: value = Fixed(0x26, 2); break;
            case 0x38: value = Fixed(0x26, 4); break;
            case 0x7F: value = Fixed(0x26, 8); break;
            case 0x32: value = Fixed(0x68, 1); break;
            case 0x3E: value = Fixed(0x6D, 8); break;
            case 0x3D: value = Fixed(0x6F, 8); break;
            case 0x6A: case 0x6C: // DECIMALN, NUMERICN
            {
                Byte(); Byte();
                int scale = Byte();
                int length = Byte();
                if (length == 0) { value = null; break; }
                bool positive = Byte() == 1;
                byte[] mantissa = Bytes(length - 1);
                var n = new System.Numerics.BigInteger(mantissa.Concat(new byte[] { 0 }).ToArray());
                // DECIMAL and NUMERIC parameters become double, so digits beyond a double's
                // precision are lost. SQL Server keeps the exact value.
                double d = (double)n / Math.Pow(10, scale);
                value = positive ? d : -d;
                break;
            }
            case 0xE7: case 0xA7: case 0xEF: case 0xAF: // NVARCHAR, VARCHAR, NCHAR, CHAR
            {
                ushort max = UShort();
                Bytes(5);
                byte[] data = max == 0xFFFF ? Plp() : Short();
                value = data == null ? null : type == 0xE7 || type == 0xEF ? Encoding.Unicode.GetString(data) : Encoding.Latin1.GetString(data);
                break;
            }
            case 0xA5: case 0xAD: // VARBINARY, BINARY
            {
                ushort max = UShort();
                value = max == 0xFFFF ? Plp() : Short();
                break;
            }
            case 0x2A: // DATETIME2N
            {
                int scale = Byte();
                int length = Byte();
                if (length == 0) { value = null; break; }
                byte[] raw = Bytes(length);
                long time = 0;
                for (int i = length - 4; i >= 0; i--) time = time << 8 | raw[i];
                int day = raw[length - 3] | raw[length - 2] << 8 | raw[length - 1] << 16;
                var dt = new DateTime(1, 1, 1).AddDays(day).AddTicks(time * (long)Math.Pow(10, 7 - scale));
                value = dt.ToString(Sql.IsoFormat, CultureInfo.InvariantCulture);
                break;
            }
            default:
                // Other parameter types, such as uniqueidentifier, date or time, are not read. The
                // exception escapes DoRpc, and the handler in Run closes the connection, where SQL
                // Server would accept these types.
                throw new InvalidOperationException("The stand-in does not read parameter type 0x" + type.ToString("X2"));
        }
        return (name, value);
    }

    byte[] Short()
    {
        ushort length = UShort();
        return length == 0xFFFF ? null : Bytes(length);
    }

    byte[] Plp()
    {
        ulong total = BitConverter.ToUInt64(b, pos);
        pos += 8;
        if (total == ulong.MaxValue) return null;
        var data = new MemoryStream();
        while (true)
        {
            int chunk = Int();
            if (chunk == 0) break;
            data.Write(Bytes(chunk));
        }
        return data.ToArray();
    }

    object Fixed(byte type, int length)
    {
        if (length == 0) return null;
        switch (type)
        {
            case 0x26:
                return length switch { 1 => (long)Byte(), 2 => (long)BitConverter.ToInt16(Bytes(2)), 4 => (long)Int(), _ => BitConverter.ToInt64(Bytes(8)) };
            case 0x68:
                return (long)(Byte() != 0 ? 1 : 0);
            case 0x6D:
                return length == 4 ? BitConverter.ToSingle(Bytes(4)) : BitConverter.ToDouble(Bytes(8));
            case 0x6E:
                if (length == 4) return Int() / 10000.0;
                long high = Int(), low = (uint)Int();
                return (high << 32 | low) / 10000.0;
            default: // DATETIMN
                DateTime d;
                if (length == 4) { int days = UShort(), minutes = UShort(); d = new DateTime(1900, 1, 1).AddDays(days).AddMinutes(minutes); }
                else { int days = Int(); long ticks = (uint)Int(); d = new DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3)); }
                return d.ToString(Sql.IsoFormat, CultureInfo.InvariantCulture);
        }
    }
}
