// Stand-in for Microsoft SQL Server: databases as SQLite files, sessions, and execution of T-SQL batches,
// stored procedures and scalar functions. Not the real product.
using System.Globalization;
using Microsoft.Data.Sqlite;
using SQLitePCL;

namespace SqlServerStandIn;

sealed class SqlErr(int number, string message, byte cls = 16) : Exception(message)
{
    public readonly int Number = number;
    public readonly byte Class = cls;
}

sealed record Res(string[] Names, string?[] Decl, List<object?[]> Rows);
sealed record Param(string Name, string Type, bool HasDefault, object? Default);
record struct Arg(string? Name, object? Value, bool Default);

/// <summary>The data folder: one SQLite file per database.</summary>
sealed class Server(string dir, string user, string pass)
{
    public readonly string Dir = Directory.CreateDirectory(dir).FullName, User = user, Pass = pass;
    public static int FuncGen;                                    // bumped whenever a scalar function is (re)defined
    public string PathOf(string db) => Path.Combine(Dir, db.ToLowerInvariant() + ".db");
    public bool Exists(string db) => db.Length > 0 && db.IndexOfAny(Path.GetInvalidFileNameChars()) < 0 && File.Exists(PathOf(db));

    public SqliteConnection Open(string db)
    {
        var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = PathOf(db), Pooling = false }.ToString());
        c.Open();
        raw.sqlite3_busy_timeout(c.Handle, 15000);
        Engine.Exec(c.Handle!, "PRAGMA journal_mode=WAL; CREATE TABLE IF NOT EXISTS __procs(name TEXT PRIMARY KEY COLLATE NOCASE, kind TEXT, params TEXT, body TEXT, returns TEXT)");
        return c;
    }

    public void CreateDatabase(string name)
    {
        if (Exists(name)) throw new SqlErr(1801, $"Database '{name}' already exists. Choose a different database name.");
        if (name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0) throw Engine.Syntax(name);
        Open(name).Dispose();
        RefreshSysfiles();
    }

    /// <summary>Master.sysfiles lists one row per database file in the data folder.</summary>
    public void RefreshSysfiles()
    {
        // Every .db file in the data folder gets a row, ordered by path, with its size in 8 KB
        // pages. SQL Server's sysfiles lists only the files of the database it is read in.
        using var c = Open("master");
        string Q(string s) => "'" + s.Replace("'", "''") + "'";
        Engine.Exec(c.Handle!, "CREATE TABLE IF NOT EXISTS sysfiles(fileid smallint, groupid smallint, size int, name nvarchar(128) COLLATE NOCASE, filename nvarchar(260) COLLATE NOCASE);"
            + "BEGIN; DELETE FROM sysfiles;" + string.Concat(Directory.GetFiles(Dir, "*.db").Order(StringComparer.Ordinal).Select((f, i) =>
                $"INSERT INTO sysfiles VALUES({i + 1}, 1, {new FileInfo(f).Length / 8192}, {Q(Path.GetFileNameWithoutExtension(f))}, {Q(f)});")) + "COMMIT;");
    }
}

/// <summary>One session's SQLite connection to one database (other databases are ATTACHed on use).</summary>
sealed class Db : IDisposable
{
    public readonly string Name;
    public readonly Session S;
    readonly SqliteConnection conn;
    readonly HashSet<string> attached = new(StringComparer.OrdinalIgnoreCase);
    int funcGen = -1, typesGen = -1;
    long typesVersion = -1;
    Dictionary<string, string> types = [];
    public sqlite3 H => conn.Handle!;

    public Db(Session s, string name)
    {
        (S, Name, conn) = (s, name, s.Srv.Open(name));
        Builtins.Register(conn);
    }

    public string Attach(string db)
    {
        string alias = db.ToLowerInvariant();
        if (attached.Contains(db)) return alias;
        if (!S.Srv.Exists(db)) throw new SqlErr(208, $"Invalid object name '{db}'. Database '{db}' does not exist.");
        Engine.Exec(H, $"ATTACH DATABASE '{S.Srv.PathOf(db).Replace("'", "''")}' AS \"{alias}\"");
        attached.Add(db);
        return alias;
    }

    /// <summary>(Re)registers the database's scalar functions when any were defined since the last look.</summary>
    public void Refresh()
    {
        if (funcGen == Server.FuncGen) return;
        funcGen = Server.FuncGen;
        foreach (var r in Engine.Query(H, "SELECT name, params, body, returns FROM __procs WHERE kind = 'F'").Rows)
        {
            string name = (string)r[0]!, body = (string)r[2]!, ret = (string?)r[3] ?? "";
            var ps = Engine.ParseParams((string?)r[1] ?? "");
            conn.CreateFunction(name, (object?[] a) => Engine.CallFunction(this, name, ps, body, ret, a), false);
        }
    }

    /// <summary>Declared type by column name (when all tables agree) and scalar function return types.</summary>
    public Dictionary<string, string> Types()
    {
        long v = Convert.ToInt64(Engine.Query(H, "PRAGMA schema_version").Rows[0][0]);
        if (v == typesVersion && typesGen == Server.FuncGen) return types;
        var r = new Dictionary<string, string>();
        var clash = new HashSet<string>();
        foreach (var row in Engine.Query(H, "SELECT p.name, p.type FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table' "
                     + "UNION ALL SELECT name, returns FROM __procs WHERE kind = 'F'").Rows)
        {
            string col = ((string)row[0]!).ToLowerInvariant(), ty = ((string?)row[1] ?? "").ToLowerInvariant();
            if (r.TryGetValue(col, out var old) && Tsql.Base(old) != Tsql.Base(ty)) clash.Add(col);
            else r.TryAdd(col, ty);
        }
        foreach (var k in clash) r.Remove(k);
        (typesVersion, typesGen) = (v, Server.FuncGen);
        return types = r;
    }

    public void Dispose() => conn.Dispose();
}

/// <summary>A client connection's state: current database and its open SQLite connections.</summary>
sealed class Session(Server srv, string cur) : IDisposable
{
    public readonly Server Srv = srv;
    public string Cur = cur;
    public SqlErr? Pending;                                       // error raised inside a SQLite callback
    readonly Dictionary<string, Db> dbs = new(StringComparer.OrdinalIgnoreCase);

    public Db Get(string name)
    {
        if (!dbs.TryGetValue(name, out var d))
        {
            if (!Srv.Exists(name)) throw new SqlErr(911, $"Database '{name}' does not exist. Make sure that the name is entered correctly.");
            dbs[name] = d = new Db(this, name);
        }
        d.Refresh();
        return d;
    }

    public void Dispose() { foreach (var d in dbs.Values) d.Dispose(); }
}

/// <summary>One execution scope: a batch, a procedure call or a function call.</summary>
sealed class Ctx(Session s, Db d, Out? w, bool inProc)
{
    public readonly Session S = s;
    public Db D = d;
    public readonly Out? W = w;
    public readonly bool InProc = inProc;
    public readonly Dictionary<string, object?> Vars = [];         // "@name" in lower case -> value
    public readonly Dictionary<string, string> Types = [];
    public int Ret;
    public bool Returned, IsFunction;
    public object? Result;
    public Ctx(Session s, Out? w, bool inProc) : this(s, s.Get(s.Cur), w, inProc) { }
    public void Done(int cmd, long count) => W?.Done(InProc ? 0xFF : 0xFD, 0x11, cmd, count);
}

static class Engine
{
    static readonly Tok[] Select = [Tok.Id("SELECT")];
    public static SqlErr Syntax(string near) => new(102, $"Incorrect syntax near '{near}'.", 15);
    static SqlErr Undeclared(string v) => new(137, $"Must declare the scalar variable \"{v}\".", 15);

    public static void RunBatch(Ctx c, string sql)
    {
        var t = Lexer.Lex(sql);
        int j = t.Count > 3 && t[1].Is("OR") ? 3 : 1;
        if (t.Count > j + 1 && t[0].IsAny("CREATE", "ALTER") && t[j].IsAny("PROC", "PROCEDURE", "FUNCTION")) Define(c, sql, t, j);
        else Run(c, Parser.Parse(t));
    }

    public static void Run(Ctx c, List<Node> nodes)
    {
        foreach (var n in nodes)
        {
            if (c.Returned) return;
            if (n is Block b) Run(c, b.Body);
            else if (n is Stmt s) Simple(c, s.Toks);
            else if (n is IfNode f)
            {
                var cond = Scalar(c, [.. Select, Tok.Id("CASE"), Tok.Id("WHEN"), .. f.Cond, Tok.Id("THEN"), new(T.Num, "1"), Tok.Id("ELSE"), new(T.Num, "0"), Tok.Id("END")]);
                if (Convert.ToInt64(cond) == 1) Run(c, [f.Then]);
                else if (f.Else != null) Run(c, [f.Else]);
            }
        }
    }

    static void Simple(Ctx c, List<Tok> t)
    {
        string kw = t[0].Type == T.Id ? t[0].Text.ToUpperInvariant() : "";
        switch (kw)
        {
            case "SET":                                               // SET NOCOUNT ON etc. are ignored
                if (t.Count > 3 && t[1].Type == T.Var && t[2].Text is "=" or "+=" or "-=" or "*=" or "/=")
                    Assign(c, t[1], Scalar(c, t[2].IsOp("=") ? [.. Select, .. t.Skip(3)] : [.. Select, t[1], Tok.Op(t[2].Text[..1]), Tok.Op("("), .. t.Skip(3), Tok.Op(")")]));
                return;
            case "DECLARE": Declare(c, t); return;
            case "PRINT" or "BEGIN" or "COMMIT" or "ROLLBACK": return;    // transactions in text are no-ops
            case "RETURN":
                var v = t.Count > 1 ? Scalar(c, [.. Select, .. t.Skip(1)]) : 0L;
                if (c.IsFunction) c.Result = v; else c.Ret = Convert.ToInt32(v ?? 0);
                c.Returned = true;
                return;
            case "USE":
                string name = t.Count == 2 && t[1].IsName ? t[1].Text : throw Syntax(t[^1].Text);
                var db = c.S.Get(name);
                c.W?.Env(1, name, c.S.Cur);
                (c.S.Cur, c.D) = (name, db);
                return;
            case "EXEC" or "EXECUTE": ExecText(c, t); return;
            case "CREATE" when t.Count > 1 && t[1].Is("DATABASE"):
                c.S.Srv.CreateDatabase(t.Count == 3 && t[2].IsName ? t[2].Text : throw Syntax(t[^1].Text));
                return;
            case "CREATE" or "ALTER" when t.Count > 1 && t[1].IsAny("PROC", "PROCEDURE", "FUNCTION"):
                throw new SqlErr(111, $"'CREATE {t[1].Text.ToUpperInvariant()}' must be the first statement in a query batch.", 15);
            case "DROP" when t.Count > 2 && t[1].IsAny("PROC", "PROCEDURE", "FUNCTION"):
                // Dropping a name that has no row is not an error, with or without IF EXISTS. SQL
                // Server raises error 3701 when IF EXISTS is absent.
                int i = t.Count > 4 && t[2].Is("IF") && t[3].Is("EXISTS") ? 4 : 2;
                var (pdb, obj) = Tsql.Qualify(Tsql.NameParts(t, ref i));
                Exec((pdb == null ? c.D : c.S.Get(pdb)).H, $"DELETE FROM __procs WHERE name = '{obj.Text.Replace("'", "''")}'");
                return;
            case "WHILE": throw new SqlErr(50000, "WHILE is not supported by this SQL Server stand-in.");
            case "ELSE" or "END": throw new SqlErr(156, $"Incorrect syntax near the keyword '{kw}'.", 15);
            case "SELECT" when t.Count > 2 && t[1].Type == T.Var && t[2].IsOp("="): SelectAssign(c, t); return;
        }
        var res = Run(c, t);
        if (res != null)
        {
            if (res.Decl.Contains(null))
            {
                var hints = Tsql.TypeHints(t, c.D.Types());
                for (int i = 0; i < res.Decl.Length; i++) res.Decl[i] ??= hints.GetValueOrDefault(res.Names[i].ToLowerInvariant());
            }
            c.W?.Result(res);
            c.Done(0xC1, res.Rows.Count);                          // CurCmd SELECT: not counted as rows affected
        }
        else if (kw is "INSERT" or "UPDATE" or "DELETE")
            c.Done(kw == "INSERT" ? 0xC3 : kw == "DELETE" ? 0xC4 : 0xC5, raw.sqlite3_changes(c.D.H));
    }

    static object? Scalar(Ctx c, List<Tok> t) => Run(c, t) is { Rows.Count: > 0 } r ? r.Rows[0][0] : null;

    static void Assign(Ctx c, Tok var, object? v)
    {
        string n = var.Text.ToLowerInvariant();
        c.Vars[n] = c.Vars.ContainsKey(n) ? Coerce(v, c.Types.GetValueOrDefault(n, "")) : throw Undeclared(var.Text);
    }

    /// <summary>DECLARE @a type [= expr], @b type ...</summary>
    static void Declare(Ctx c, List<Tok> t)
    {
        foreach (var (s, e) in Tsql.Split(t, 1, t.Count))
        {
            if (e - s < 2 || t[s].Type != T.Var) throw Syntax(t[Math.Min(s, t.Count - 1)].Text);
            int eq = t.FindIndex(s, e - s, x => x.IsOp("="));
            string n = t[s].Text.ToLowerInvariant(), type = Concat(t, s + 1, eq < 0 ? e : eq);
            if (type == "table") throw new SqlErr(50000, "Table variables are not supported by this SQL Server stand-in.");
            c.Types[n] = type;
            c.Vars[n] = eq < 0 ? null : Coerce(Scalar(c, [.. Select, .. t.GetRange(eq + 1, e - eq - 1)]), type);
        }
    }

    static string Concat(List<Tok> t, int s, int e) => string.Concat(t.Skip(s).Take(e - s).Select(x => x.Text)).ToLowerInvariant();

    /// <summary>SELECT @a = expr, @b = expr [FROM ...] assigns from the last row.</summary>
    static void SelectAssign(Ctx c, List<Tok> t)
    {
        int end = t.Count;
        for (int d = 0, j = 1; j < t.Count && end == t.Count; j++)
            if (t[j].IsOp("(")) d++;
            else if (t[j].IsOp(")")) d--;
            else if (d == 0 && t[j].IsAny("FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION")) end = j;
        var q = new List<Tok>(Select);
        var targets = new List<Tok>();
        foreach (var (s, e) in Tsql.Split(t, 1, end))
        {
            if (e - s < 3 || t[s].Type != T.Var || !t[s + 1].IsOp("=")) throw Syntax(t[s].Text);
            if (targets.Count > 0) q.Add(Tok.Op(","));
            q.AddRange(t.GetRange(s + 2, e - s - 2));
            targets.Add(t[s]);
        }
        if (Run(c, [.. q, .. t.Skip(end)]) is { Rows.Count: > 0 } r)
            for (int k = 0; k < targets.Count; k++) Assign(c, targets[k], r.Rows[^1][k]);
    }

    /// <summary>A literal in an EXEC argument or a parameter default: number, string, NULL or bare word.</summary>
    static object? Literal(List<Tok> t, int s, int e, Ctx? c)
    {
        var x = t[s];
        if (e - s == 2 && x.Type == T.Op && x.Text is "-" or "+" && t[s + 1].Type == T.Num)
            return Literal(t, s + 1, e, c) switch { long l => x.Text == "-" ? -l : l, double d => x.Text == "-" ? -d : d, var o => o };
        if (e - s != 1) throw Syntax(e - s > 1 ? t[s + 1].Text : ",");
        if (x.Type == T.Num)
            return !x.Text.Contains('.') && !x.Text.Contains('e', StringComparison.OrdinalIgnoreCase) && long.TryParse(x.Text, out long l)
                ? l : double.Parse(x.Text, CultureInfo.InvariantCulture);
        if (x.Type == T.Var && c != null) return c.Vars.TryGetValue(x.Text.ToLowerInvariant(), out var v) ? v : throw Undeclared(x.Text);
        return x.Type is T.Str or T.Id or T.QId ? (x.Is("NULL") || x.Is("DEFAULT") ? null : x.Text) : throw Syntax(x.Text);
    }

    /// <summary>EXEC [@ret =] name arg, @p = arg, ...</summary>
    static void ExecText(Ctx c, List<Tok> t)
    {
        bool hasRet = t.Count > 3 && t[1].Type == T.Var && t[2].IsOp("=");
        int i = hasRet ? 3 : 1;
        if (i >= t.Count || !t[i].IsName) throw Syntax(t[^1].Text);
        var parts = Tsql.NameParts(t, ref i);
        var args = new List<Arg>();
        if (++i < t.Count)
            foreach (var (s0, e0) in Tsql.Split(t, i, t.Count))
            {
                int s = s0, e = e0;
                if (s == e) throw Syntax(",");
                string? pname = e - s > 2 && t[s].Type == T.Var && t[s + 1].IsOp("=") ? t[s].Text : null;
                if (pname != null) s += 2;
                // OUTPUT is dropped from the argument, and nothing is copied back after the call,
                // so the caller's variable keeps its value. SQL Server writes the parameter's
                // final value into it.
                if (e - s > 1 && t[e - 1].IsAny("OUTPUT", "OUT")) e--;
                args.Add(new(pname, Literal(t, s, e, c), t[s].Is("DEFAULT")));
            }
        int ret = CallProc(c, parts, args);
        if (hasRet) Assign(c, t[1], (long)ret);
        c.W?.ReturnStatus(ret);
        c.W?.Done(0xFE, 0x01, 0xE0, 0);
    }

    public static int CallProc(Ctx c, List<Tok?> parts, List<Arg> args)
    {
        var (dbName, obj) = Tsql.Qualify(parts);
        string name = obj.Text;
        var d = dbName == null ? c.D : c.S.Get(dbName);
        var row = Query(d.H, $"SELECT params, body FROM __procs WHERE kind = 'P' AND name = '{name.Replace("'", "''")}'").Rows.FirstOrDefault()
            ?? throw new SqlErr(2812, $"Could not find stored procedure '{name}'.");
        var ps = ParseParams((string?)row[0] ?? "");
        var nc = new Ctx(c.S, d, c.W, true);
        int pos = 0;
        foreach (var a in args)
        {
            var p = a.Name != null
                ? ps.Find(x => x.Name.Equals(a.Name, StringComparison.OrdinalIgnoreCase)) ?? throw new SqlErr(8145, $"{a.Name} is not a parameter for procedure {name}.")
                : pos < ps.Count ? ps[pos++] : throw new SqlErr(8144, $"Procedure or function {name} has too many arguments specified.");
            nc.Vars[p.Name.ToLowerInvariant()] = a.Default ? p.Default : Coerce(a.Value, p.Type);
        }
        foreach (var p in ps)
        {
            string n = p.Name.ToLowerInvariant();
            nc.Types[n] = p.Type;
            if (!nc.Vars.ContainsKey(n))
                nc.Vars[n] = p.HasDefault ? p.Default : throw new SqlErr(201, $"Procedure or function '{name}' expects parameter '{p.Name}', which was not supplied.");
        }
        Run(nc, Parser.Parse(Lexer.Lex((string)row[1]!)));
        return nc.Ret;
    }

    /// <summary>Runs a scalar function body for SQLite; its RETURN value is the result.</summary>
    public static object? CallFunction(Db d, string name, List<Param> ps, string body, string returns, object?[] args)
    {
        try
        {
            // Any count mismatch gives error 313 here. SQL Server uses 313 only for too few
            // arguments and raises 8144 for too many.
            if (args.Length != ps.Count) throw new SqlErr(313, $"An insufficient number of arguments were supplied for the procedure or function {name}.");
            var c = new Ctx(d.S, d, null, true) { IsFunction = true };
            for (int i = 0; i < ps.Count; i++)
            {
                string n = ps[i].Name.ToLowerInvariant();
                c.Types[n] = ps[i].Type;
                c.Vars[n] = Coerce(args[i] is DBNull ? null : args[i], ps[i].Type);
            }
            Run(c, Parser.Parse(Lexer.Lex(body)));
            return Coerce(c.Result, returns) switch { decimal m => (double)m, var v => v };
        }
        catch (SqlErr e) { d.S.Pending = e; throw; }
    }

    /// <summary>Parameter declarations "@a int = 1, @b varchar(10) OUTPUT", optionally in parentheses.</summary>
    public static List<Param> ParseParams(string text)
    {
        var t = Lexer.Lex(text);
        if (t.Count > 1 && t[0].IsOp("(") && Tsql.Match(t, 0) == t.Count - 1) t = t.GetRange(1, t.Count - 2);
        var r = new List<Param>();
        foreach (var (s, e0) in Tsql.Split(t, 0, t.Count))
        {
            int e = e0;
            while (e > s + 1 && t[e - 1].IsAny("OUTPUT", "OUT", "READONLY")) e--;
            if (e - s < 2 || t[s].Type != T.Var) throw Syntax(t[Math.Min(s, t.Count - 1)].Text);
            int eq = t.FindIndex(s, e - s, x => x.IsOp("="));
            string type = Concat(t, t[s + 1].Is("AS") ? s + 2 : s + 1, eq < 0 ? e : eq);
            r.Add(new Param(t[s].Text, type, eq >= 0, eq < 0 ? null : Coerce(Literal(t, eq + 1, e, null), type)));
        }
        return r;
    }

    /// <summary>CREATE/ALTER PROCEDURE or FUNCTION: kept as text in the database's __procs table.</summary>
    static void Define(Ctx c, string sql, List<Tok> t, int j)
    {
        bool fn = t[j].Is("FUNCTION");
        int i = j + 1;
        if (!t[i].IsName) throw Syntax(t[i].Text);
        var (dbName, obj) = Tsql.Qualify(Tsql.NameParts(t, ref i));
        int p = ++i, asAt = -1, retAt = -1;
        for (int d = 0; i < t.Count && asAt < 0; i++)
            if (t[i].IsOp("(")) d++;
            else if (t[i].IsOp(")")) d--;
            else if (d == 0 && t[i].Is("RETURNS") && retAt < 0) retAt = i;
            else if (d == 0 && t[i].Is("AS")) asAt = i;
        if (asAt < 0 || (fn && retAt < 0)) throw Syntax(t[^1].Text);
        int pe = fn ? retAt : asAt, with = t.FindIndex(p, pe - p, x => x.Is("WITH"));
        if (with >= 0) pe = with;
        string ps = pe > p ? sql[t[p].Pos..t[pe - 1].End] : "", returns = "";
        if (fn)
        {
            int re = t.FindIndex(retAt, asAt - retAt, x => x.Is("WITH"));
            returns = Concat(t, retAt + 1, re < 0 ? asAt : re);
            if (returns.StartsWith("table") || returns.StartsWith('@')) throw new SqlErr(50000, "Table-valued functions are not supported by this SQL Server stand-in.");
        }
        ParseParams(ps);                                          // rejects bad declarations now
        var target = dbName == null ? c.D : c.S.Get(dbName);
        string Q(string s) => "'" + s.Replace("'", "''") + "'";
        // INSERT OR REPLACE makes CREATE and ALTER act alike. CREATE over an existing name
        // replaces it, and ALTER of a missing name creates it; SQL Server raises an error in both
        // cases.
        Exec(target.H, $"INSERT OR REPLACE INTO __procs VALUES({Q(obj.Text)}, '{(fn ? "F" : "P")}', {Q(ps)}, {Q(sql[t[asAt].End..])}, {Q(returns)})");
        if (fn) { Interlocked.Increment(ref Server.FuncGen); target.Refresh(); }
    }

    /// <summary>Converts a value to what SQLite should store for a T-SQL type.</summary>
    public static object? Coerce(object? v, string type)
    {
        if (v == null || v is DBNull) return null;
        var inv = CultureInfo.InvariantCulture;
        string b = Tsql.Base(type);
        try
        {
            // No step here applies declared length, precision or scale. A varchar(3) variable
            // keeps 'abcdef' whole, and a decimal(10,2) one keeps 1.005, where SQL Server would
            // give 'abc' and 1.01. Bit from any text other than '1' or 'true' becomes 0, where SQL
            // Server fails the conversion.
            return b switch
            {
                "int" or "bigint" or "smallint" or "tinyint" or "integer" => v switch
                    { string s => long.Parse(s.Trim(), inv), double d => (long)d, decimal m => (long)m, _ => Convert.ToInt64(v) },
                "bit" => v is string s ? (s.Trim() == "1" || s.Trim().Equals("true", StringComparison.OrdinalIgnoreCase) ? 1L : 0L) : Convert.ToDouble(v) != 0 ? 1L : 0L,
                "decimal" or "numeric" or "money" or "smallmoney" => v is string s ? decimal.Parse(s.Trim(), NumberStyles.Float, inv) : Convert.ToDecimal(v),
                "float" or "real" => v is string s ? double.Parse(s.Trim(), inv) : Convert.ToDouble(v),
                "datetime" or "date" or "smalldatetime" or "datetime2" => Builtins.ParseDate(v) is DateTime dt ? Builtins.Fmt(b == "date" ? dt.Date : dt) : v,
                _ when Tsql.IsCharType(b) => v is byte[] bytes ? System.Text.Encoding.UTF8.GetString(bytes) : Convert.ToString(v, inv),
                _ => v,
            };
        }
        catch (FormatException) { throw new SqlErr(245, $"Conversion failed when converting the value '{v}' to data type {b}."); }
    }

    // ---- SQLite access ------------------------------------------------------------------------------

    public static void Exec(sqlite3 h, string sql)
    {
        if (raw.sqlite3_exec(h, sql) != raw.SQLITE_OK) throw Map(raw.sqlite3_errmsg(h).utf8_to_string());
    }

    public static Res Query(sqlite3 h, string sql) => Run(h, sql, _ => { }) ?? new Res([], [], []);

    /// <summary>Translates and runs one statement with the scope's variables bound.</summary>
    static Res? Run(Ctx c, List<Tok> t)
    {
        var used = new List<string>();
        string sql = Tsql.ToSqlite(t, c, used);
        c.S.Pending = null;
        try
        {
            return Run(c.D.H, sql, st =>
            {
                foreach (var n in used.Distinct())
                    if (raw.sqlite3_bind_parameter_index(st, n) is var ix and > 0) Bind(st, ix, c.Vars.TryGetValue(n, out var v) ? v : throw Undeclared(n));
            });
        }
        catch (SqlErr) when (c.S.Pending != null) { throw c.S.Pending; }
    }

    /// <summary>Runs one SQLite statement; returns its rows, or null when it has no result columns.</summary>
    static Res? Run(sqlite3 h, string sql, Action<sqlite3_stmt> bind)
    {
        if (raw.sqlite3_prepare_v2(h, sql, out sqlite3_stmt st) != raw.SQLITE_OK) throw Map(raw.sqlite3_errmsg(h).utf8_to_string());
        using (st)
        {
            bind(st);
            int n = raw.sqlite3_column_count(st), rc;
            var rows = new List<object?[]>();
            while ((rc = raw.sqlite3_step(st)) == raw.SQLITE_ROW)
                rows.Add(Enumerable.Range(0, n).Select(i => raw.sqlite3_column_type(st, i) switch
                {
                    raw.SQLITE_INTEGER => raw.sqlite3_column_int64(st, i),
                    raw.SQLITE_FLOAT => raw.sqlite3_column_double(st, i),
                    raw.SQLITE_TEXT => raw.sqlite3_column_text(st, i).utf8_to_string(),
                    raw.SQLITE_BLOB => (object?)raw.sqlite3_column_blob(st, i).ToArray(),
                    _ => null,
                }).ToArray());
            if (rc != raw.SQLITE_DONE) throw Map(raw.sqlite3_errmsg(h).utf8_to_string());
            return n == 0 ? null : new Res(Enumerable.Range(0, n).Select(i => raw.sqlite3_column_name(st, i).utf8_to_string()).ToArray(),
                Enumerable.Range(0, n).Select(i => raw.sqlite3_column_decltype(st, i).utf8_to_string()).ToArray(), rows);
        }
    }

    static void Bind(sqlite3_stmt st, int ix, object? v)
    {
        if (v == null) raw.sqlite3_bind_null(st, ix);
        else if (v is long or int or short or byte or bool) raw.sqlite3_bind_int64(st, ix, Convert.ToInt64(v));
        else if (v is double or float or decimal) raw.sqlite3_bind_double(st, ix, Convert.ToDouble(v));
        else if (v is byte[] b) raw.sqlite3_bind_blob(st, ix, b);
        else raw.sqlite3_bind_text(st, ix, v is DateTime d ? Builtins.Fmt(d) : Convert.ToString(v, CultureInfo.InvariantCulture));
    }

    /// <summary>SQLite error message to the SQL Server error number the program expects.</summary>
    static SqlErr Map(string m)
    {
        string rest = m[(m.IndexOf(": ", StringComparison.Ordinal) + 2)..].Trim();
        if (m.StartsWith("no such table: ")) return new(208, $"Invalid object name '{rest}'.");
        if (m.StartsWith("no such column: ")) return new(207, $"Invalid column name '{rest}'.");
        if (m.StartsWith("no such function: ")) return new(195, $"'{rest}' is not a recognized built-in function name.", 15);
        if (m.Contains("syntax error")) return Syntax(m.StartsWith("near \"") ? m[6..m.IndexOf('"', 6)] : m);
        if (m.Contains("incomplete input")) return new(102, "Incorrect syntax near the end of the statement.", 15);
        // Every UNIQUE failure is reported as 2627 naming a PRIMARY KEY constraint, even one on a
        // plain unique index or a UNIQUE constraint. SQL Server names the actual constraint kind
        // and uses 2601 for a unique index.
        if (m.StartsWith("UNIQUE constraint failed"))
            return new(2627, $"Violation of PRIMARY KEY constraint. Cannot insert duplicate key in object '{rest.Split('.')[0]}'.", 14);
        if (m.StartsWith("NOT NULL constraint failed: "))
            return new(515, $"Cannot insert the value NULL into column '{rest.Split('.')[^1]}', table '{rest.Split('.')[0]}'; column does not allow nulls.");
        if (m.Contains("already exists")) return new(2714, $"There is already an object named '{m.Split(' ').ElementAtOrDefault(1)}' in the database.");
        if (m.Contains("FOREIGN KEY constraint failed")) return new(547, "The statement conflicted with a FOREIGN KEY constraint.");
        return new(50000, m);
    }
}
