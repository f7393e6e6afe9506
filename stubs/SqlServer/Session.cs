// One TDS connection of the SQL Server stand-in: pre-login (no encryption), LOGIN7, SQL batches, RPC (sp_executesql
// and stored procedures by name -> PL/pgSQL functions of schema dbo), transaction manager requests, attention.
// Each connection has its own PostgreSQL connection; results go back as TDS tokens typed as SQL Server types them.
using System.Net.Sockets;
using System.Numerics;
using System.Text;
using Npgsql;
using NpgsqlTypes;

namespace SqlServerStandIn;

class SqlError(int number, string message) : Exception(message)
{
    public int Number = number;
}

class Session(TcpClient client, Settings cfg, ushort spid)
{
    const int More = 0x01, Failed = 0x02, Count = 0x10, Attn = 0x20;
    const byte Done = 0xFD, DoneProc = 0xFE, DoneInProc = 0xFF;
    static readonly Encoding Ansi = Encoding.GetEncoding(1252);   // the collation below: SQL_Latin1_General_CP1_CI_AS
    internal static readonly byte[] Collation = [0x09, 0x04, 0xD0, 0x00, 0x34];

    readonly NetworkStream net = client.GetStream();
    NpgsqlConnection pg;
    NpgsqlTransaction tx;
    long txId;
    int packetSize = 4096;

    public void Run()
    {
        try
        {
            while (Read() is var (type, status, msg) && msg != null)
            {
                // When the client sets the reset-connection bit, this stub only rolls back an open
                // transaction, while SQL Server's connection reset also clears other session state
                // such as SET options and temporary tables.
                if ((status & 0x08) != 0) Reset();
                var w = new W();
                try
                {
                    switch (type)
                    {
                        case 0x12: PreLogin(w); break;
                        case 0x10: if (!Login(msg, w)) { Send(w); return; } break;
                        case 0x01: Exec(w, Encoding.Unicode.GetString(msg, Headers(msg), msg.Length - Headers(msg)), [], false); break;
                        case 0x03: Rpc(new R(msg, Headers(msg)), w); break;
                        case 0x0E: Tm(new R(msg, Headers(msg)), w); break;
                        // An attention is only answered with DONE and the attention bit. Requests
                        // are handled one at a time, so the previous reply has already been sent
                        // and nothing is cancelled, unlike SQL Server, which stops the running
                        // request.
                        case 0x06: w.Done(Done, Attn, 0, 0); break;
                        default: throw new SqlError(50000, $"TDS packet type {type} not supported");
                    }
                }
                catch (Exception e) when (e is not IOException)
                {
                    w = new W();
                    Error(w, e);
                    w.Done(Done, Failed, 0, 0);
                }
                Send(w);
            }
        }
        catch (IOException) { }
        finally
        {
            tx?.Dispose();
            pg?.Dispose();
            client.Dispose();
        }
    }

    // ---- packets ----
    (byte, byte, byte[]) Read()
    {
        var body = new MemoryStream();
        byte type = 0, status = 0;
        for (bool first = true; ; first = false)
        {
            var h = new byte[8];
            if (!Fill(h)) return (0, 0, null);
            var p = new byte[(h[2] << 8 | h[3]) - 8];
            if (!Fill(p)) return (0, 0, null);
            if (first) (type, status) = (h[0], h[1]);
            body.Write(p);
            if ((h[1] & 1) != 0) return (type, status, body.ToArray());
        }
    }

    bool Fill(byte[] b)
    {
        for (int n = 0, r; n < b.Length; n += r)
            if ((r = net.Read(b, n, b.Length - n)) == 0) return false;
        return true;
    }

    void Send(W w)
    {
        var data = w.ToArray();
        byte id = 1;
        for (int off = 0; off < data.Length || off == 0; off += packetSize - 8)
        {
            int len = Math.Min(packetSize - 8, data.Length - off);
            bool last = off + len >= data.Length;
            net.Write([0x04, (byte)(last ? 1 : 0), (byte)((len + 8) >> 8), (byte)(len + 8), (byte)(spid >> 8), (byte)spid, id++, 0]);
            net.Write(data, off, len);
            if (last) break;
        }
    }

    /// <summary>
    /// The transaction descriptor inside ALL_HEADERS is not read either, so every request runs on
    /// this session's single tx, whatever transaction the client names.
    /// </summary>
    static int Headers(byte[] msg) => msg.Length >= 4 ? BitConverter.ToInt32(msg, 0) : 0;   // ALL_HEADERS: skipped

    // ---- login ----
    void PreLogin(W w)
    {
        // VERSION 15.0.2000, ENCRYPTION = NOT_SUP, INSTOPT = 0, THREADID (empty), MARS = off
        (byte, byte[])[] opts = [(0, [15, 0, 0x07, 0xD0, 0, 0]), (1, [2]), (2, [0]), (3, []), (4, [0])];
        int off = opts.Length * 5 + 1;
        foreach (var (tok, data) in opts)
        {
            w.U8(tok); w.U8(off >> 8); w.U8(off); w.U8(data.Length >> 8); w.U8(data.Length);
            off += data.Length;
        }
        w.U8(0xFF);
        foreach (var (_, data) in opts) w.Bytes(data);
    }

    bool Login(byte[] m, W w)
    {
        string Field(int at, bool password = false)
        {
            int off = BitConverter.ToUInt16(m, at), len = BitConverter.ToUInt16(m, at + 2) * 2;
            var b = m[off..(off + len)];
            if (password)
                for (int i = 0; i < b.Length; i++) { int x = b[i] ^ 0xA5; b[i] = (byte)((x << 4 | x >> 4) & 0xFF); }
            return Encoding.Unicode.GetString(b);
        }
        uint version = BitConverter.ToUInt32(m, 4);
        int size = BitConverter.ToInt32(m, 8);
        string user = Field(40), database = Field(68);
        if (user != cfg.User || Field(44, true) != cfg.Password)
        {
            Error(w, new SqlError(18456, $"Login failed for user '{user}'."), 14);
            w.Done(Done, Failed, 0, 0);
            return false;
        }
        try
        {
            // The database named in LOGIN7 is only echoed in messages and in the ENVCHANGE. The
            // connection always goes to cfg.Postgres, while SQL Server would open the requested
            // database.
            pg = new NpgsqlConnection(cfg.Postgres);
            pg.Open();
            new NpgsqlCommand("SET datestyle TO 'ISO, DMY'", pg).ExecuteNonQuery();   // es-EC dates: dd/MM/yyyy
        }
        catch (Exception e)
        {
            Error(w, new SqlError(4060, $"Cannot open database \"{database}\" requested by the login. The login failed. ({e.Message})"), 11);
            w.Done(Done, Failed, 0, 0);
            return false;
        }
        if (size >= 512 && size <= 32767) packetSize = size;
        w.Env(1, W.BVar(database), W.BVar("master"));
        w.Env(7, [5, .. Collation], [0]);
        var name = "Microsoft SQL Server";
        w.U8(0xAD); w.U16(1 + 4 + 1 + name.Length * 2 + 4);
        w.U8(1);
        w.Bytes([(byte)(version >> 24), (byte)(version >> 16), (byte)(version >> 8), (byte)version]);
        w.BStr(name);
        w.Bytes([15, 0, 0x07, 0xD0]);
        w.Env(4, W.BVar(packetSize.ToString()), W.BVar("4096"));
        w.Done(Done, 0, 0, 0);
        return true;
    }

    void Reset()
    {
        if (tx == null) return;
        try { tx.Rollback(); } catch (Exception) { }
        tx = null;
    }

    // ---- requests ----
    class P
    {
        public string Name;
        public bool Out;
        public object Value;
    }

    void Rpc(R r, W w)
    {
        while (r.More)
        {
            int len = r.U16();
            string proc = len == 0xFFFF ? (r.U16() == 10 ? "sp_executesql" : "") : r.Str(len);
            r.U16();
            var ps = new List<P>();
            while (r.More && r.Peek != 0xFF && r.Peek != 0x80)
                ps.Add(new P { Name = r.Str(r.U8()), Out = (r.U8() & 1) != 0, Value = ReadValue(r) });
            if (r.More) r.U8();
            bool ok;
            if (proc == "sp_executesql")
                ok = Exec(w, (string)ps[0].Value, ps.Skip(2).ToDictionary(p => p.Name.ToLowerInvariant(), p => p.Value), true);
            else if (proc == "")
                throw new SqlError(50000, "RPC by procedure id other than sp_executesql is not supported");
            else
                ok = Proc(w, proc, ps);
            w.Done(DoneProc, (ok ? 0 : Failed) | (r.More ? More : 0), 0, 0);
        }
    }

    // A batch (or sp_executesql's statement): each statement runs on its own, with DONE and its row count.
    bool Exec(W w, string tsql, Dictionary<string, object> vars, bool inProc)
    {
        byte done = inProc ? DoneInProc : Done;
        List<Stmt> stmts;
        try { stmts = TSql.Translate(tsql); }
        catch (NotSupportedException e) { return Fail(w, e, done, tsql, null); }
        if (stmts.Count == 0 && !inProc) w.Done(Done, 0, 0, 0);
        for (int k = 0; k < stmts.Count; k++)
        {
            var st = stmts[k];
            int more = k + 1 < stmts.Count || inProc ? More : 0;
            try
            {
                Savepoint("SAVEPOINT");
                var missing = st.Params.FirstOrDefault(p => !vars.ContainsKey(p));
                if (missing != null) throw new SqlError(137, $"Must declare the scalar variable \"{missing}\".");
                using var cmd = new NpgsqlCommand(st.Sql, pg, tx);
                foreach (var p in st.Params) cmd.Parameters.Add(PgParam(vars[p]));
                using (var rd = cmd.ExecuteReader())
                {
                    if (rd.FieldCount > 0)
                    {
                        var (cols, rows) = Fetch(rd, st);
                        w.Result(cols, rows);
                        w.Done(done, Count | more, 0xC1, rows.Count);
                    }
                    else
                    {
                        rd.Close();
                        int cmdId = st.Verb switch { "INSERT" => 0xC3, "DELETE" => 0xC4, "UPDATE" => 0xC5, _ => 0 };
                        w.Done(done, (cmdId != 0 ? Count : 0) | more, cmdId, Math.Max(rd.RecordsAffected, 0));
                    }
                }
                Savepoint("RELEASE SAVEPOINT");
            }
            catch (Exception e) when (e is NpgsqlException or SqlError or InvalidCastException or OverflowException)
            {
                Savepoint("ROLLBACK TO SAVEPOINT");
                // The first failing statement ends the whole batch here. SQL Server goes on to the
                // next statement after many statement-level errors, such as a constraint
                // violation, unless XACT_ABORT is on.
                return Fail(w, e, done, tsql, st.Sql);
            }
        }
        if (inProc) w.ReturnStatus(0);
        return true;
    }

    bool Fail(W w, Exception e, byte done, string tsql, string sql)
    {
        Console.Error.WriteLine($"error: {e.Message}\n  T-SQL: {tsql}\n  PostgreSQL: {sql}");
        Error(w, e);
        w.Done(done, Failed, 0, 0);
        return false;
    }

    // Inside a client transaction a failed statement must not abort the whole PostgreSQL transaction.
    void Savepoint(string what)
    {
        if (tx != null) new NpgsqlCommand(what + " standin_stmt", pg, tx).ExecuteNonQuery();
    }

    // Stored procedure -> SELECT * FROM dbo.name(param => $n, ...): INOUT columns come back as output parameters,
    // a function returning rows gives its result set, one returning void gives nothing.
    bool Proc(W w, string proc, List<P> ps)
    {
        var name = string.Join(".", TSql.Tokenize(proc).Where(t => t.Kind == K.Word).Select(t => t.Text));
        if (!name.Contains('.')) name = "dbo." + name;
        var args = ps.Select((p, i) => $"{p.Name.TrimStart('@')} => ${i + 1}");
        var sql = $"SELECT * FROM {name}({string.Join(", ", args)})";
        try
        {
            Savepoint("SAVEPOINT");
            using var cmd = new NpgsqlCommand(sql, pg, tx);
            foreach (var p in ps) cmd.Parameters.Add(PgParam(p.Value));
            using var rd = cmd.ExecuteReader();
            var (cols, rows) = Fetch(rd, new Stmt());
            rd.Close();
            Savepoint("RELEASE SAVEPOINT");
            var outs = ps.Select((p, i) => (p, i)).Where(x => x.p.Out).ToList();
            bool Param(Col c) => ps.Any(p => c.Name.Equals(p.Name.TrimStart('@'), StringComparison.OrdinalIgnoreCase));
            if (!cols.Any(Param) && !(cols.Count == 1 && cols[0].Void))   // INOUT columns are output values, not rows
            {
                w.Result(cols, rows);
                w.Done(DoneInProc, Count | More, 0xC1, rows.Count);
            }
            // The return status is always 0, whereas SQL Server sends the value of the procedure's
            // RETURN statement.
            w.ReturnStatus(0);
            foreach (var (p, i) in outs)
            {
                int c = cols.FindIndex(x => x.Name.Equals(p.Name.TrimStart('@'), StringComparison.OrdinalIgnoreCase));
                if (c < 0) throw new SqlError(50000, $"{name} returns no column for output parameter {p.Name}");
                w.ReturnValue(i, p.Name, cols[c], rows.Count > 0 ? rows[0][c] : null);
            }
            return true;
        }
        catch (Exception e) when (e is NpgsqlException or SqlError or InvalidCastException or OverflowException)
        {
            Savepoint("ROLLBACK TO SAVEPOINT");
            Console.Error.WriteLine($"error: {e.Message}\n  procedure: {sql}");
            Error(w, e);
            return false;
        }
    }

    // Values go to PostgreSQL as untyped text, so it converts them to the column's type as SQL Server does
    // (a TextBox's "12" into an int column, an Integer into a varchar one); bytes go as bytea.
    static NpgsqlParameter PgParam(object v) => v switch
    {
        null => new NpgsqlParameter { Value = DBNull.Value, NpgsqlDbType = NpgsqlDbType.Unknown },
        byte[] b => new NpgsqlParameter { Value = b, NpgsqlDbType = NpgsqlDbType.Bytea },
        bool b => new NpgsqlParameter { Value = b ? "1" : "0", NpgsqlDbType = NpgsqlDbType.Unknown },
        DateTime d => new NpgsqlParameter { Value = d.ToString("yyyy-MM-dd HH:mm:ss.fffffff"), NpgsqlDbType = NpgsqlDbType.Unknown },
        IFormattable f => new NpgsqlParameter { Value = f.ToString(null, System.Globalization.CultureInfo.InvariantCulture), NpgsqlDbType = NpgsqlDbType.Unknown },
        _ => new NpgsqlParameter { Value = v.ToString(), NpgsqlDbType = NpgsqlDbType.Unknown },
    };

    static (List<Col>, List<object[]>) Fetch(NpgsqlDataReader rd, Stmt st)
    {
        var rows = new List<object[]>();
        var types = Enumerable.Range(0, rd.FieldCount).Select(rd.GetDataTypeName).ToArray();
        while (rd.Read())
        {
            var row = new object[rd.FieldCount];
            for (int i = 0; i < row.Length; i++)
                row[i] = types[i] == "void" || rd.IsDBNull(i) ? null : rd.GetValue(i);
            rows.Add(row);
        }
        var cols = Enumerable.Range(0, rd.FieldCount)
            .Select(i => Col.For(TSql.ColumnName(st, rd.GetName(i)), rd.GetFieldType(i), types[i], rows, i)).ToList();
        return (cols, rows);
    }

    void Tm(R r, W w)
    {
        int request = r.U16();
        switch (request)
        {
            case 5:   // begin
                r.U8();
                // The isolation-level byte read just above is ignored, so the transaction runs at
                // PostgreSQL's default level instead of the level the client requested as SQL
                // Server would.
                tx = pg.BeginTransaction();
                w.Env(8, [8, .. BitConverter.GetBytes(++txId)], [0]);
                break;
            case 7:   // commit
            case 8:   // rollback (to a savepoint when named)
                var save = r.Str(r.U8());
                if (save != "") { new NpgsqlCommand($"ROLLBACK TO SAVEPOINT \"{save}\"", pg, tx).ExecuteNonQuery(); break; }
                if (request == 7) tx?.Commit(); else tx?.Rollback();
                tx = null;
                w.Env(request == 7 ? 9 : 10, [0], [8, .. BitConverter.GetBytes(txId)]);
                break;
            case 9:   // save
                new NpgsqlCommand($"SAVEPOINT \"{r.Str(r.U8())}\"", pg, tx).ExecuteNonQuery();
                break;
            default: throw new SqlError(50000, $"transaction request {request} not supported");
        }
        w.Done(Done, 0, 0, 0);
    }

    static void Error(W w, Exception e, int cls = 16)
    {
        var msg = e is PostgresException pe ? pe.MessageText + (pe.Detail != null ? " " + pe.Detail : "") : e.Message;
        // Every error that is not a SqlError goes out as number 50000, so a PostgreSQL unique
        // violation, for example, does not carry SQL Server's own error number for that case.
        w.Error(e is SqlError se ? se.Number : 50000, cls, msg);
    }

    // ---- RPC parameter values (TYPE_INFO + data as System.Data.SqlClient writes them) ----
    static object ReadValue(R r)
    {
        byte type = r.U8();
        switch (type)
        {
            case 0x1F: return null;
            case 0x30: return r.U8();
            case 0x32: return r.U8() != 0;
            case 0x34: return (short)r.U16();
            case 0x38: return r.I32();
            case 0x7F: return (long)r.U64();
            case 0x3B: return BitConverter.Int32BitsToSingle(r.I32());
            case 0x3E: return BitConverter.Int64BitsToDouble((long)r.U64());
            case 0x3D: return DateTimeOf(r.I32(), r.I32());
            case 0x3C: return Money(r);
            case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
            {
                r.U8();
                int len = r.U8();
                if (len == 0) return null;
                return (type, len) switch
                {
                    (0x26, 1) => r.U8(), (0x26, 2) => (short)r.U16(), (0x26, 4) => r.I32(), (0x26, _) => (long)r.U64(),
                    (0x68, _) => r.U8() != 0,
                    (0x6D, 4) => BitConverter.Int32BitsToSingle(r.I32()), (0x6D, _) => BitConverter.Int64BitsToDouble((long)r.U64()),
                    (0x6E, 4) => r.I32() / 10000m, (0x6E, _) => Money(r),
                    (0x6F, 4) => new DateTime(1900, 1, 1).AddDays(r.U16()).AddMinutes(r.U16()),
                    (0x6F, _) => DateTimeOf(r.I32(), r.I32()),
                    _ => new Guid(r.Bytes(16)),
                };
            }
            case 0x6A: case 0x6C:
            {
                r.U8(); r.U8();
                int scale = r.U8(), len = r.U8();
                if (len == 0) return null;
                bool positive = r.U8() == 1;
                var mag = new BigInteger(r.Bytes(len - 1), isUnsigned: true);
                var d = (decimal)mag / (decimal)BigInteger.Pow(10, scale);
                return positive ? d : -d;
            }
            case 0x28:
            {
                int len = r.U8();
                return len == 0 ? null : DateTime.MinValue.AddDays(r.U24());
            }
            case 0x29: case 0x2A: case 0x2B:
            {
                int scale = r.U8(), len = r.U8();
                if (len == 0) return null;
                int tlen = type == 0x29 ? len : len - 3 - (type == 0x2B ? 2 : 0);
                long ticks = 0;
                for (int i = 0; i < tlen; i++) ticks |= (long)r.U8() << (8 * i);
                ticks *= (long)Math.Pow(10, 7 - scale);
                if (type == 0x29) return new TimeSpan(ticks);
                var dt = DateTime.MinValue.AddDays(r.U24()).AddTicks(ticks);
                if (type == 0x2A) return dt;
                return new DateTimeOffset(dt, TimeSpan.Zero).ToOffset(TimeSpan.FromMinutes((short)r.U16()));
            }
            case 0xA7: case 0xAF: case 0xE7: case 0xEF: case 0xA5: case 0xAD:
            {
                int max = r.U16();
                bool text = type is 0xA7 or 0xAF or 0xE7 or 0xEF;
                if (text) r.Bytes(5);
                byte[] b;
                if (max == 0xFFFF) b = r.Plp();
                else { int len = r.U16(); b = len == 0xFFFF ? null : r.Bytes(len); }
                if (b == null || !text) return b;
                return (type is 0xE7 or 0xEF ? Encoding.Unicode : Ansi).GetString(b);
            }
            case 0x23: case 0x63: case 0x22:
            {
                r.I32();
                if (type != 0x22) r.Bytes(5);
                int len = r.I32();
                if (len == -1) return null;
                var b = r.Bytes(len);
                return type == 0x22 ? b : (type == 0x63 ? Encoding.Unicode : Ansi).GetString(b);
            }
            default: throw new SqlError(50000, $"parameter type 0x{type:X2} not supported");
        }
    }

    static DateTime DateTimeOf(int days, int ticks300) => new DateTime(1900, 1, 1).AddDays(days).AddTicks((long)Math.Round(ticks300 * 1e7 / 300));

    static decimal Money(R r)
    {
        long hi = r.I32(), lo = (uint)r.I32();
        return (hi << 32 | lo) / 10000m;
    }
}

// Column of a result set, typed as SQL Server would type it.
class Col
{
    public string Name;
    public byte Type;   // INTN 0x26, BITN 0x68, DECIMALN 0x6A, FLTN 0x6D, DATETIMN 0x6F, DATEN 0x28, TIMEN 0x29, GUIDN 0x24, NVARCHAR 0xE7, BIGVARBIN 0xA5
    public int Len;
    public byte Prec, Scale;
    public bool Plp, Void;

    public static Col For(string name, Type t, string pgType, List<object[]> rows, int i)
    {
        var c = new Col { Name = name, Void = pgType == "void" };
        var values = rows.Select(r => r[i]).Where(v => v != null);
        if (t == typeof(int)) (c.Type, c.Len) = (0x26, 4);
        else if (t == typeof(short)) (c.Type, c.Len) = (0x26, 2);
        else if (t == typeof(long)) (c.Type, c.Len) = (0x26, values.All(v => (long)v == (int)(long)v) ? 4 : 8);   // SUM/COUNT of int: int
        else if (t == typeof(byte)) (c.Type, c.Len) = (0x26, 1);
        else if (t == typeof(bool)) (c.Type, c.Len) = (0x68, 1);
        else if (t == typeof(double)) (c.Type, c.Len) = (0x6D, 8);
        else if (t == typeof(float)) (c.Type, c.Len) = (0x6D, 4);
        else if (t == typeof(Guid)) (c.Type, c.Len) = (0x24, 16);
        else if (t == typeof(TimeSpan) || t == typeof(TimeOnly)) c.Type = 0x29;
        else if (t == typeof(DateOnly)) c.Type = 0x28;
        else if (t == typeof(DateTime)) (c.Type, c.Len) = (0x6F, 8);
        else if (t == typeof(byte[])) (c.Type, c.Plp) = (0xA5, true);
        else if (t == typeof(decimal))
        {
            // numeric(p,s) keeps its precision and scale; a bare numeric (SUM, arithmetic) takes the widest scale of its values
            var m = System.Text.RegularExpressions.Regex.Match(pgType, @"\((\d+),(\d+)\)");
            c.Type = 0x6A;
            c.Prec = m.Success ? byte.Parse(m.Groups[1].Value) : (byte)38;
            c.Scale = m.Success ? byte.Parse(m.Groups[2].Value) : (byte)values.Select(v => (decimal.GetBits((decimal)v)[3] >> 16) & 0xFF).DefaultIfEmpty(0).Max();
        }
        else
        {
            c.Type = 0xE7;
            for (int r = 0; r < rows.Count; r++)
                if (rows[r][i] is not (null or string)) rows[r][i] = Convert.ToString(rows[r][i], System.Globalization.CultureInfo.InvariantCulture);
            c.Plp = values.Any(v => ((string)v).Length > 4000);
        }
        return c;
    }
}

class R(byte[] b, int pos)
{
    public bool More => pos < b.Length;
    public byte Peek => b[pos];
    public byte U8() => b[pos++];
    public int U16() { pos += 2; return b[pos - 2] | b[pos - 1] << 8; }
    public int U24() { pos += 3; return b[pos - 3] | b[pos - 2] << 8 | b[pos - 1] << 16; }
    public int I32() { pos += 4; return BitConverter.ToInt32(b, pos - 4); }
    public ulong U64() { pos += 8; return BitConverter.ToUInt64(b, pos - 8); }
    public byte[] Bytes(int n) { pos += n; return b[(pos - n)..pos]; }
    public string Str(int chars) => Encoding.Unicode.GetString(Bytes(chars * 2));

    public byte[] Plp()
    {
        if (U64() == ulong.MaxValue) return null;
        var m = new MemoryStream();
        for (int n; (n = I32()) != 0;) m.Write(Bytes(n));
        return m.ToArray();
    }
}

class W
{
    readonly MemoryStream m = new();
    public byte[] ToArray() => m.ToArray();
    public void U8(int v) => m.WriteByte((byte)v);
    public void U16(int v) { U8(v); U8(v >> 8); }
    public void U32(long v) { U16((int)v); U16((int)(v >> 16)); }
    public void U64(ulong v) { U32((long)(v & 0xFFFFFFFF)); U32((long)(v >> 32)); }
    public void Bytes(byte[] b) => m.Write(b);
    public void BStr(string s) { U8(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    public static byte[] BVar(string s) => [(byte)s.Length, .. Encoding.Unicode.GetBytes(s)];

    public void Done(byte token, int status, int cmd, long count) { U8(token); U16(status); U16(cmd); U64((ulong)count); }
    public void Env(int type, byte[] newValue, byte[] oldValue) { U8(0xE3); U16(1 + newValue.Length + oldValue.Length); U8(type); Bytes(newValue); Bytes(oldValue); }
    public void ReturnStatus(int v) { U8(0x79); U32(v); }

    public void Error(int number, int cls, string msg)
    {
        const string server = "ZENVEZA";
        U8(0xAA); U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4);
        U32(number); U8(1); U8(cls);
        U16(msg.Length); Bytes(Encoding.Unicode.GetBytes(msg));
        BStr(server); BStr(""); U32(1);
    }

    public void Result(List<Col> cols, List<object[]> rows)
    {
        U8(0x81); U16(cols.Count);
        // Every column is sent with user type 0 and only the nullable flag set, whatever the
        // PostgreSQL column allows. SQL Server sets these flags column by column.
        foreach (var c in cols) { U32(0); U16(0x0001); TypeInfo(c); BStr(c.Name); }
        foreach (var row in rows)
        {
            U8(0xD1);
            for (int i = 0; i < cols.Count; i++) Value(cols[i], row[i]);
        }
    }

    public void ReturnValue(int ordinal, string name, Col c, object v)
    {
        U8(0xAC); U16(ordinal); BStr(name); U8(0x01); U32(0); U16(0x0001);
        TypeInfo(c); Value(c, v);
    }

    void TypeInfo(Col c)
    {
        U8(c.Type);
        switch (c.Type)
        {
            case 0x26: case 0x68: case 0x6D: case 0x6F: case 0x24: U8(c.Len); break;
            case 0x6A: U8(17); U8(c.Prec); U8(c.Scale); break;
            case 0x29: U8(7); break;
            // Text columns, varchar included, always come back as nvarchar with the one collation
            // above, either 8000 bytes long or max. SQL Server keeps each column's declared type,
            // length and collation.
            case 0xE7: U16(c.Plp ? 0xFFFF : 8000); Bytes(Session.Collation); break;
            case 0xA5: U16(0xFFFF); break;
        }
    }

    void Value(Col c, object v)
    {
        if (v == null)
        {
            if (c.Plp) U64(ulong.MaxValue);
            else if (c.Type == 0xE7) U16(0xFFFF);
            else U8(0);
            return;
        }
        switch (c.Type)
        {
            case 0x26:
                U8(c.Len);
                if (c.Len == 8) U64((ulong)Convert.ToInt64(v)); else if (c.Len == 4) U32(Convert.ToInt32(v)); else if (c.Len == 2) U16(Convert.ToInt16(v)); else U8(Convert.ToByte(v));
                break;
            case 0x68: U8(1); U8((bool)v ? 1 : 0); break;
            case 0x6D:
                if (c.Len == 8) { U8(8); U64((ulong)BitConverter.DoubleToInt64Bits(Convert.ToDouble(v))); }
                else { U8(4); U32(BitConverter.SingleToInt32Bits((float)v)); }
                break;
            case 0x24: U8(16); Bytes(((Guid)v).ToByteArray()); break;
            case 0x6F:
            {
                var d = (DateTime)v;
                long days = (d.Date - new DateTime(1900, 1, 1)).Days, t = (long)Math.Round(d.TimeOfDay.Ticks * 300 / 1e7);
                if (t >= 300L * 86400) { days++; t = 0; }
                U8(8); U32(days); U32(t);
                break;
            }
            case 0x28:
            {
                int days = (v is DateOnly d ? d : DateOnly.FromDateTime((DateTime)v)).DayNumber;
                U8(3); U8(days); U8(days >> 8); U8(days >> 16);
                break;
            }
            case 0x29:
            {
                long t = (v is TimeOnly o ? o.ToTimeSpan() : (TimeSpan)v).Ticks;
                U8(5);
                for (int i = 0; i < 5; i++) U8((int)(t >> (8 * i)));
                break;
            }
            case 0x6A:
            {
                var d = Math.Round((decimal)v, Math.Min((int)c.Scale, 28), MidpointRounding.AwayFromZero);
                var bits = decimal.GetBits(d);
                var mag = new BigInteger((uint)bits[0]) | new BigInteger((uint)bits[1]) << 32 | new BigInteger((uint)bits[2]) << 64;
                mag *= BigInteger.Pow(10, c.Scale - ((bits[3] >> 16) & 0xFF));
                var bytes = new byte[16];
                mag.ToByteArray(isUnsigned: true).CopyTo(bytes, 0);
                U8(17); U8(d < 0 ? 0 : 1); Bytes(bytes);
                break;
            }
            case 0xE7:
            case 0xA5:
            {
                var b = v as byte[] ?? Encoding.Unicode.GetBytes((string)v);
                if (!c.Plp) { U16(b.Length); Bytes(b); break; }
                U64((ulong)b.Length);
                if (b.Length > 0) { U32(b.Length); Bytes(b); }
                U32(0);
                break;
            }
        }
    }
}
