// Stand-in for Microsoft SQL Server: the TDS 7.4 wire protocol (PRELOGIN, LOGIN7, SQL batches, RPC,
// attention) as System.Data.SqlClient uses it. Not the real product.
using System.Globalization;
using System.Net.Sockets;
using System.Numerics;
using System.Text;

namespace SqlServerStandIn;

/// <summary>Builds a TDS token stream (little-endian).</summary>
sealed class Out
{
    /// <summary>
    /// Every string column and the login's collation change carry this one fixed collation,
    /// whatever a column declares; SQL Server sends each column's own collation.
    /// </summary>
    static readonly byte[] Collation = [0x09, 0x04, 0xD0, 0x00, 0x34];       // Latin1_General CI_AS, code page 1252
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    public readonly MemoryStream Ms = new();
    public void U8(int v) => Ms.WriteByte((byte)v);
    public void U16(int v) { U8(v); U8(v >> 8); }
    public void I32(int v) { U16(v); U16(v >> 16); }
    public void I64(long v) { I32((int)v); I32((int)(v >> 32)); }
    public void Bytes(byte[] b) => Ms.Write(b);
    public void BStr(string s) { U8(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

    void Token(int token, Action<Out> body)
    {
        var b = new Out();
        body(b);
        U8(token); U16((int)b.Ms.Length); Bytes(b.Ms.ToArray());
    }

    public void Done(int token, int status, int cmd, long count) { U8(token); U16(status); U16(cmd); I64(count); }
    public void ReturnStatus(int v) { U8(0x79); I32(v); }
    public void Env(int type, string nv, string ov) => Token(0xE3, b => { b.U8(type); b.BStr(nv); b.BStr(ov); });
    public void Collate() => Token(0xE3, b => { b.U8(7); b.U8(5); b.Bytes(Collation); b.U8(0); });
    /// <summary>
    /// The program version bytes after the name are fixed, so a client always sees the same server
    /// version; SQL Server reports the version it actually runs.
    /// </summary>
    public void LoginAck() => Token(0xAD, b => { b.U8(1); b.Bytes([0x74, 0, 0, 4]); b.BStr("Microsoft SQL Server"); b.Bytes([15, 0, 0x07, 0xD0]); });
    public void Error(int number, int cls, string msg, bool info = false) => Token(info ? 0xAB : 0xAA, b =>
    {
        b.I32(number); b.U8(1); b.U8(cls);
        b.U16(msg.Length); b.Bytes(Encoding.Unicode.GetBytes(msg));
        b.BStr("STANDIN"); b.BStr(""); b.I32(1);
    });

    // Column kinds: i = INTN (Len bytes), b = BITN, d = DECIMALN(P,S), f = FLTN(8), t = DATETIMN(8),
    // s = NVARCHAR, x = BIGVARBINARY; for s and x Len 0 means (max), sent as PLP.
    sealed record Col(string Name, char K, int Len, int P = 0, int S = 0);

    /// <summary>The declared type when SQLite knows it, else inferred from the values of the whole column.</summary>
    static Col Kind(string name, string? decl, List<object?[]> rows, int i)
    {
        var vals = rows.Select(r => r[i]).Where(v => v != null).ToList();
        bool big = vals.Any(v => v is long l && (l < int.MinValue || l > int.MaxValue));
        int longest = vals.Select(v => v is string s ? s.Length : v is byte[] b ? b.Length : 0).DefaultIfEmpty(0).Max();
        Col Str() => new(name, 's', longest > 4000 ? 0 : 8000);
        Col Bin() => new(name, 'x', longest > 8000 ? 0 : 8000);
        string d = (decl ?? "").ToLowerInvariant();
        var nums = d.Contains('(') ? d[(d.IndexOf('(') + 1)..].TrimEnd(')', ' ').Split(',').Select(x => int.TryParse(x, out int n) ? n : 0).ToArray() : [];
        switch (Tsql.Base(d))
        {
            case "tinyint": return new(name, 'i', big ? 8 : 1);
            case "smallint": return new(name, 'i', big ? 8 : 2);
            case "int" or "integer": return new(name, 'i', big ? 8 : 4);
            case "bigint": return new(name, 'i', 8);
            case "bit": return new(name, 'b', 1);
            case "decimal" or "numeric": return new(name, 'd', 17, nums.Length > 0 && nums[0] is > 0 and <= 38 ? nums[0] : 18, nums.Length > 1 ? nums[1] : 0);
            case "money": return new(name, 'd', 17, 19, 4);
            case "smallmoney": return new(name, 'd', 17, 10, 4);
            case "float" or "real" or "double": return new(name, 'f', 8);
            // date and datetime2 go out as 8-byte DATETIMN, so clients get 1/300-second precision
            // and a DateTime for a date; SQL Server sends DATEN and DATETIME2N. Likewise money
            // goes out as DECIMALN here, and uniqueidentifier and xml go out as NVARCHAR.
            case "datetime" or "smalldatetime" or "date" or "datetime2": return new(name, 't', 8);
            case "varbinary" or "binary" or "image" or "blob": return Bin();
            case var b when Tsql.IsCharType(b) || b is "uniqueidentifier" or "xml": return Str();
        }
        if (vals.Any(v => v is byte[])) return Bin();
        if (vals.Any(v => v is string))
            return vals.All(v => v is string s && s.Length >= 19 && s[4] == '-' && s[10] == ' ' && Builtins.ParseDate(s) != null) ? new(name, 't', 8) : Str();
        if (vals.Any(v => v is double)) return new(name, 'f', 8);
        return vals.Count > 0 ? new(name, 'i', big ? 8 : 4) : Str();
    }

    /// <summary>COLMETADATA and ROW tokens of one result set.</summary>
    public void Result(Res r)
    {
        var cols = r.Names.Select((n, i) => Kind(n, r.Decl[i], r.Rows, i)).ToArray();
        U8(0x81);
        U16(cols.Length);
        foreach (var c in cols)
        {
            // Every column is flagged nullable whatever its definition; SQL Server sets this flag
            // from the column's actual nullability.
            I32(0); U16(0x0001);                                            // user type, flags: nullable
            switch (c.K)
            {
                case 'i': U8(0x26); U8(c.Len); break;
                case 'b': U8(0x68); U8(1); break;
                case 'd': U8(0x6A); U8(17); U8(c.P); U8(c.S); break;
                case 'f': U8(0x6D); U8(8); break;
                case 't': U8(0x6F); U8(8); break;
                case 's': U8(0xE7); U16(c.Len == 0 ? 0xFFFF : c.Len); Bytes(Collation); break;
                case 'x': U8(0xA5); U16(c.Len == 0 ? 0xFFFF : c.Len); break;
            }
            BStr(c.Name.Length > 128 ? c.Name[..128] : c.Name);            // a name is at most 128 characters
        }
        foreach (var row in r.Rows)
        {
            U8(0xD1);
            for (int i = 0; i < cols.Length; i++) Value(cols[i], row[i]);
        }
    }

    void Value(Col c, object? v)
    {
        double? num = v switch { long x => x, double x => x, string s when double.TryParse(s, NumberStyles.Float, Inv, out double x) => x, _ => null };
        switch (c.K)
        {
            case 'i' or 'b':
                if (num == null) { U8(0); break; }
                long l = v is long x ? x : (long)num.Value;
                U8(c.Len);
                if (c.K == 'b') U8(l != 0 ? 1 : 0);
                else for (int k = 0; k < c.Len; k++) U8((int)(l >> (8 * k)));
                break;
            case 'd':
                decimal? m = null;
                try { m = v is long y ? y : v is string s ? decimal.Parse(s, NumberStyles.Float, Inv) : num is double n ? (decimal)n : null; }
                catch (Exception e) when (e is FormatException or OverflowException) { }
                if (m == null) { U8(0); break; }
                var mag = BigInteger.Abs(new BigInteger(Math.Round(m.Value, c.S, MidpointRounding.AwayFromZero) * (decimal)Math.Pow(10, c.S))).ToByteArray(isUnsigned: true);
                U8(17); U8(m.Value < 0 ? 0 : 1);
                for (int k = 0; k < 16; k++) U8(k < mag.Length ? mag[k] : 0);
                break;
            case 'f':
                if (num == null) U8(0); else { U8(8); I64(BitConverter.DoubleToInt64Bits(num.Value)); }
                break;
            case 't':
                if (Builtins.ParseDate(v) is not DateTime dt) { U8(0); break; }
                U8(8); I32((dt.Date - new DateTime(1900, 1, 1)).Days);
                I32((int)Math.Min(25919999, Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3)));  // 1/300 s
                break;
            default:
                byte[]? data = v switch
                {
                    null => null,
                    byte[] b => c.K == 'x' ? b : Encoding.Unicode.GetBytes(Encoding.UTF8.GetString(b)),
                    _ => c.K == 'x' ? Encoding.UTF8.GetBytes(Convert.ToString(v, Inv)!) : Encoding.Unicode.GetBytes(v is double y ? y.ToString("R", Inv) : Convert.ToString(v, Inv)!),
                };
                if (c.Len != 0) { if (data == null) U16(0xFFFF); else { U16(data.Length); Bytes(data); } }
                else if (data == null) I64(-1);
                else { I64(data.Length); if (data.Length > 0) { I32(data.Length); Bytes(data); } I32(0); }     // PLP
                break;
        }
    }
}

/// <summary>Little-endian reader over a request payload.</summary>
sealed class Rd(byte[] b, int p = 0)
{
    public readonly byte[] B = b;
    public int P = p;
    public bool More => P < B.Length;
    public byte U8() => B[P++];
    public int U16() { P += 2; return B[P - 2] | B[P - 1] << 8; }
    public int I32() { P += 4; return BitConverter.ToInt32(B, P - 4); }
    public long I64() { P += 8; return BitConverter.ToInt64(B, P - 8); }
    public byte[] Take(int n) { P += n; return B[(P - n)..P]; }
    public string Ucs2(int chars) => Encoding.Unicode.GetString(Take(chars * 2));
    public string BStr() => Ucs2(U8());
    static DateTime Day(int days) => new DateTime(1, 1, 1).AddDays(days);
    int U24() => U16() | U8() << 16;

    byte[]? Plp()
    {
        if (I64() == -1) return null;
        var ms = new MemoryStream();
        for (int n; (n = I32()) != 0;) ms.Write(Take(n));
        return ms.ToArray();
    }

    /// <summary>TYPE_INFO and value of one RPC parameter, as long/double/decimal/string/byte[]/null.</summary>
    public object? Value()
    {
        byte t = U8();
        switch (t)
        {
            case 0x1F: return null;
            case 0x30 or 0x32: return (long)U8();
            case 0x34: return (long)(short)U16();
            case 0x38: return (long)I32();
            case 0x7F: return I64();
            case 0x3B: return (double)BitConverter.ToSingle(Take(4));
            case 0x3E: return BitConverter.ToDouble(Take(8));
            case 0x3C: { long hi = I32(); return (decimal)(hi << 32 | (uint)I32()) / 10000m; }
            case 0x7A: return I32() / 10000m;
            case 0x3D: return Builtins.Fmt(new DateTime(1900, 1, 1).AddDays(I32()).AddMilliseconds(Math.Round((uint)I32() / 0.3)));
            case 0x3A: return Builtins.Fmt(new DateTime(1900, 1, 1).AddDays(U16()).AddMinutes(U16()));
            case 0x24: { U8(); return U8() == 0 ? null : new Guid(Take(16)).ToString(); }
            case 0x26 or 0x68 or 0x6D or 0x6E or 0x6F:                      // nullable INTN/BITN/FLTN/MONEYN/DATETIMN
            {
                U8();
                int n = B[P];
                if (n == 0) { P++; return null; }
                B[P] = (t, n) switch                                       // decode the value as its fixed-length type
                {
                    (0x26, 1) => 0x30, (0x26, 2) => 0x34, (0x26, 4) => 0x38, (0x26, 8) => 0x7F, (0x68, _) => 0x32,
                    (0x6D, 4) => 0x3B, (0x6D, 8) => 0x3E, (0x6E, 4) => 0x7A, (0x6E, 8) => 0x3C, (0x6F, 4) => 0x3A, (0x6F, 8) => 0x3D, _ => 0,
                };
                return Value();
            }
            case 0x6A or 0x6C:                                             // DECIMALN/NUMERICN
            {
                U8(); U8();
                int scale = U8(), n = U8();
                if (n == 0) return null;
                bool pos = U8() == 1;
                decimal m = (decimal)new BigInteger(Take(n - 1), isUnsigned: true) / (decimal)BigInteger.Pow(10, scale);
                return pos ? m : -m;
            }
            case 0x28: return U8() == 0 ? null : Builtins.Fmt(Day(U24()));   // DATE
            case 0x2A:                                                     // DATETIME2
            {
                int scale = U8(), n = U8();
                if (n == 0) return null;
                long ticks = 0;
                for (int k = 0; k < n - 3; k++) ticks |= (long)U8() << (8 * k);
                for (int k = scale; k < 7; k++) ticks *= 10;
                return Builtins.Fmt(Day(U24()).AddTicks(ticks));
            }
            case 0xA7 or 0xAF or 0xE7 or 0xEF or 0xA5 or 0xAD:             // (N)VARCHAR, (N)CHAR, VARBINARY, BINARY
            {
                int max = U16();
                bool text = t is not (0xA5 or 0xAD);
                if (text) Take(5);
                byte[]? data = max == 0xFFFF ? Plp() : U16() is var n && n == 0xFFFF ? null : Take(n);
                if (data == null || !text) return data;
                return t is 0xE7 or 0xEF ? Encoding.Unicode.GetString(data) : Encoding.GetEncoding(1252).GetString(data);
            }
        }
        // Types not listed above, such as DATETIMEOFFSET, TIME, XML and table-valued parameters,
        // fail the whole RPC call here; SQL Server accepts them.
        throw new SqlErr(50000, $"Parameter data type 0x{t:X2} is not supported by this SQL Server stand-in.");
    }
}

/// <summary>One client connection.</summary>
sealed class TdsConn(TcpClient client, Server srv, int spid)
{
    readonly NetworkStream ns = client.GetStream();
    int packetSize = 4096, packetId;
    Session? s;
    string loginDb = "master";

    public void Run()
    {
        try
        {
            while (Read() is var (type, status, data))
            {
                // Only the current database returns to the login database on a pool reset; SQL
                // Server resets the whole session state on RESETCONNECTION.
                if (s != null && (status & 0x18) != 0) s.Cur = loginDb;         // RESETCONNECTION from the client's pool
                var o = new Out();
                switch (type)
                {
                    case 0x12: PreLogin(o); break;
                    case 0x10: if (!Login(data, o)) return; continue;
                    case 0x01 or 0x03 when s != null: Request(data, type == 0x03, o); break;
                    case 0x06: o.Done(0xFD, 0x20, 0, 0); break;                 // attention: acknowledge
                    // Any transaction manager request fails, so BeginTransaction on the client
                    // gets an error; SQL Server supports these requests.
                    case 0x0E when s != null: Fail(o, new SqlErr(50000, "Transactions are not supported by this SQL Server stand-in."), 0xFD); break;
                    default: return;
                }
                Send(o);
            }
        }
        catch (Exception e) when (e is IOException or SocketException or ObjectDisposedException) { }
        catch (Exception e) { Console.Error.WriteLine($"connection {spid}: {e}"); }
        finally { s?.Dispose(); client.Dispose(); }
    }

    /// <summary>One message: the packets up to the one with the end-of-message status.</summary>
    (byte, byte, byte[])? Read()
    {
        var ms = new MemoryStream();
        var h = new byte[8];
        byte all = 0;
        do
        {
            if (!Fill(h)) return null;
            all |= h[1];
            var body = new byte[(h[2] << 8 | h[3]) - 8];
            if (!Fill(body)) return null;
            ms.Write(body);
        } while ((h[1] & 1) == 0);
        return (h[0], all, ms.ToArray());
    }

    bool Fill(byte[] b)
    {
        for (int n = 0, r; n < b.Length; n += r)
            if ((r = ns.Read(b, n, b.Length - n)) == 0) return false;
        return true;
    }

    /// <summary>Sends a response split into packets of the negotiated size.</summary>
    void Send(Out o)
    {
        var b = o.Ms.ToArray();
        int off = 0;
        do
        {
            int n = Math.Min(packetSize - 8, b.Length - off);
            ns.Write([0x04, (byte)(off + n >= b.Length ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), (byte)(spid >> 8), (byte)spid, (byte)++packetId, 0]);
            ns.Write(b, off, n);
            off += n;
        } while (off < b.Length);
        ns.Flush();
    }

    static void PreLogin(Out o)
    {
        // Encryption is always refused and MARS is off, so the session runs without TLS and with
        // one active request; SQL Server can negotiate TLS and MARS.
        byte[][] opts = [[15, 0, 0x07, 0xD0, 0, 0], [0x02], [0x00], [0, 0, 0, 0], [0x00]];  // VERSION, ENCRYPT_NOT_SUP, INSTOPT, THREADID, MARS
        int off = opts.Length * 5 + 1;
        for (int k = 0; k < opts.Length; off += opts[k++].Length) { o.U8(k); o.U8(off >> 8); o.U8(off); o.U8(0); o.U8(opts[k].Length); }
        o.U8(0xFF);
        foreach (var x in opts) o.Bytes(x);
    }

    bool Login(byte[] d, Out o)
    {
        string Str(int at) => Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, at), BitConverter.ToUInt16(d, at + 2) * 2);
        int requested = BitConverter.ToInt32(d, 8);
        string user = Str(40), db = Str(68);
        var pw = d.AsSpan(BitConverter.ToUInt16(d, 44), BitConverter.ToUInt16(d, 46) * 2).ToArray();
        for (int k = 0; k < pw.Length; k++) { int x = pw[k] ^ 0xA5; pw[k] = (byte)((x >> 4) | (x << 4)); }    // undo the obfuscation
        bool ok = false;
        // Only the SQL login name and password are checked against one configured account; there
        // is no path for the integrated (SSPI) login that SQL Server also accepts.
        if (!user.Equals(srv.User, StringComparison.OrdinalIgnoreCase) || Encoding.Unicode.GetString(pw) != srv.Pass)
            o.Error(18456, 14, $"Login failed for user '{user}'.");
        else if (!srv.Exists(db = db.Length == 0 ? "master" : db))
            o.Error(4060, 11, $"Cannot open database \"{db}\" requested by the login. The login failed.");
        else
        {
            s = new Session(srv, loginDb = db);
            s.Get(db);
            o.Env(1, db, "master");
            o.Error(5701, 0, $"Changed database context to '{db}'.", true);
            o.Collate();
            o.LoginAck();
            ok = requested is >= 512 and <= 32767;
            if (ok) o.Env(4, requested.ToString(), packetSize.ToString());
        }
        o.Done(0xFD, s == null ? 0x02 : 0, 0, 0);
        Send(o);
        if (ok) packetSize = requested;
        return s != null;
    }

    void Request(byte[] d, bool rpc, Out o)
    {
        var r = new Rd(d, BitConverter.ToInt32(d, 0));                      // skip ALL_HEADERS
        if (!rpc)
        {
            try { Engine.RunBatch(new Ctx(s!, o, false), r.Ucs2((d.Length - r.P) / 2)); o.Done(0xFD, 0, 0, 0); }
            catch (Exception e) { Fail(o, e, 0xFD); }
            return;
        }
        while (r.More)
        {
            int nl = r.U16(), procId = nl == 0xFFFF ? r.U16() : 0;
            string name = nl == 0xFFFF ? "" : r.Ucs2(nl);
            r.U16();                                                      // option flags
            var args = new List<Arg>();
            Exception? bad = null;
            while (r.More && r.B[r.P] is not (0xFF or 0x80 or 0xFE))
            {
                string pn = r.BStr();
                r.U8();                                                   // status flags
                try { args.Add(new(pn.Length == 0 ? null : pn, r.Value(), false)); }
                catch (SqlErr e) { bad = e; r.P = r.B.Length; }
            }
            if (r.More) r.U8();                                           // batch separator
            try
            {
                var c = new Ctx(s!, o, true);
                if (bad != null) throw bad;
                // Of the system procedures called by id, only sp_executesql is handled; SQL Server
                // also serves sp_prepare, sp_execute and the others.
                if (procId == 10 || name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase)) ExecuteSql(c, args);
                else if (procId != 0) throw new SqlErr(50000, $"System procedure id {procId} is not supported by this SQL Server stand-in.");
                else { int at = 0; c.Ret = Engine.CallProc(c, Tsql.NameParts(Lexer.Lex(name), ref at), args); }
                o.ReturnStatus(c.Ret);
                o.Done(0xFE, 0, 0, 0);
            }
            catch (Exception e) { Fail(o, e, 0xFE); }
        }
    }

    /// <summary>sp_executesql @stmt, @params, @p1 = ...; unnamed values are taken in declaration order.</summary>
    static void ExecuteSql(Ctx c, List<Arg> args)
    {
        if (args.Count == 0 || args[0].Value is not string stmt) throw new SqlErr(214, "Procedure expects parameter '@statement' of type 'ntext/nchar/nvarchar'.");
        var decl = args.Count > 1 && args[1].Value is string pd ? Engine.ParseParams(pd) : [];
        for (int k = 2; k < args.Count; k++)
        {
            string n = (args[k].Name ?? (k - 2 < decl.Count ? decl[k - 2].Name : throw new SqlErr(8144, "Too many arguments specified."))).ToLowerInvariant();
            c.Vars[n] = args[k].Value;
            c.Types[n] = decl.Find(p => p.Name.Equals(n, StringComparison.OrdinalIgnoreCase))?.Type ?? "";
        }
        Engine.RunBatch(c, stmt);
    }

    static void Fail(Out o, Exception e, int token)
    {
        var err = e as SqlErr ?? new SqlErr(50000, e.Message);
        if (e is not SqlErr) Console.Error.WriteLine(e);
        o.Error(err.Number, err.Class, err.Message);
        o.Done(token, 0x02, 0, 0);
    }
}
