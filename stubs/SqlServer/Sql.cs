// Stand-in for Microsoft SQL Server: T-SQL lexer, statement parser and T-SQL -> SQLite rewriting.
// Only the subset this program sends is understood; not the real product.
using System.Text;

namespace SqlServerStandIn;

enum T { Id, QId, Str, Num, Var, Op, Raw }

sealed class Tok(T type, string text, int pos = 0, int end = 0)
{
    public T Type = type;
    public string Text = text;
    public int Pos = pos, End = end;
    public string? Sql;                       // rendered form of a Raw token
    public bool Is(string kw) => Type == T.Id && Text.Equals(kw, StringComparison.OrdinalIgnoreCase);
    public bool IsAny(params string[] kws) => Type == T.Id && kws.Any(k => Text.Equals(k, StringComparison.OrdinalIgnoreCase));
    public bool IsOp(string op) => Type == T.Op && Text == op;
    public bool IsName => Type is T.Id or T.QId;
    public static Tok Id(string s) => new(T.Id, s);
    public static Tok Op(string s) => new(T.Op, s);
    public static Tok Raw(string sql, string text = "") => new(T.Raw, text) { Sql = sql };
}

static class Lexer
{
    static readonly string[] Two = ["<=", ">=", "<>", "!=", "!<", "!>", "||", "+=", "-=", "*=", "/="];
    static bool IdStart(char c) => char.IsLetter(c) || c is '_' or '#';
    static bool IdChar(char c) => char.IsLetterOrDigit(c) || c is '_' or '#' or '$';
    static char At(string s, int i) => i < s.Length ? s[i] : '\0';

    public static List<Tok> Lex(string s)
    {
        var r = new List<Tok>();
        int i = 0, n = s.Length;
        while (i < n)
        {
            char c = s[i];
            int st = i;
            if (char.IsWhiteSpace(c)) { i++; continue; }
            if (c == '-' && At(s, i + 1) == '-') { while (i < n && s[i] != '\n') i++; continue; }
            if (c == '/' && At(s, i + 1) == '*') { int e = s.IndexOf("*/", i + 2, StringComparison.Ordinal); i = e < 0 ? n : e + 2; continue; }
            if (c == '\'' || (c is 'N' or 'n' && At(s, i + 1) == '\''))
            {
                if (c != '\'') i++;
                r.Add(new Tok(T.Str, Quoted(s, ref i, '\''), st, i));
            }
            else if (c == '[') r.Add(new Tok(T.QId, Quoted(s, ref i, ']'), st, i));
            else if (c == '"') r.Add(new Tok(T.QId, Quoted(s, ref i, '"'), st, i));
            else if (char.IsDigit(c) || (c == '.' && char.IsDigit(At(s, i + 1))))
            {
                while (i < n && (char.IsDigit(s[i]) || s[i] == '.')) i++;
                if (At(s, i) is 'e' or 'E' && (char.IsDigit(At(s, i + 1)) || (At(s, i + 1) is '-' or '+' && char.IsDigit(At(s, i + 2)))))
                    for (i += 2; i < n && char.IsDigit(s[i]); i++) { }
                r.Add(new Tok(T.Num, s[st..i], st, i));
            }
            else if (c == '@' || IdStart(c))
            {
                for (i += c == '@' && At(s, i + 1) == '@' ? 2 : 1; i < n && IdChar(s[i]); i++) { }
                r.Add(new Tok(c == '@' ? T.Var : T.Id, s[st..i], st, i));
            }
            else
            {
                i += i + 1 < n && Two.Contains(s.Substring(i, 2)) ? 2 : 1;
                r.Add(new Tok(T.Op, s[st..i], st, i));
            }
        }
        return r;
    }

    static string Quoted(string s, ref int i, char close)
    {
        var sb = new StringBuilder();
        for (i++; i < s.Length;)
        {
            if (s[i] == close)
            {
                if (At(s, i + 1) != close) { i++; return sb.ToString(); }
                i++;
            }
            sb.Append(s[i++]);
        }
        throw new SqlErr(105, $"Unclosed quotation mark after the character string '{sb}'.", 15);
    }
}

abstract record Node;
sealed record Stmt(List<Tok> Toks) : Node;
sealed record IfNode(List<Tok> Cond, Node Then, Node? Else) : Node;
sealed record Block(List<Node> Body) : Node;

/// <summary>Splits a batch into statements and IF/ELSE and BEGIN/END blocks.</summary>
sealed class Parser
{
    static readonly HashSet<string> Starts = new(StringComparer.OrdinalIgnoreCase)
    {
        "SELECT", "INSERT", "UPDATE", "DELETE", "IF", "ELSE", "EXEC", "EXECUTE", "SET", "DECLARE", "CREATE", "ALTER",
        "DROP", "USE", "BEGIN", "END", "RETURN", "PRINT", "COMMIT", "ROLLBACK", "WHILE", "TRUNCATE"
    };
    readonly List<Tok> t;
    int i;
    Parser(List<Tok> toks) => t = toks;

    public static List<Node> Parse(List<Tok> toks)
    {
        var p = new Parser(toks);
        var l = new List<Node>();
        while (p.SkipSemis()) l.Add(p.Statement());
        return l;
    }

    bool SkipSemis()
    {
        while (i < t.Count && t[i].IsOp(";")) i++;
        return i < t.Count;
    }

    Node Statement()
    {
        var k = t[i];
        if (k.Is("IF"))
        {
            int s = ++i;
            Scan(null);
            if (i == s || i >= t.Count) throw Engine.Syntax(i < t.Count ? t[i].Text : k.Text);
            var cond = t.GetRange(s, i - s);
            var then = Statement();
            int save = i;
            if (SkipSemis() && t[i].Is("ELSE"))
            {
                i++;
                if (!SkipSemis()) throw Engine.Syntax("ELSE");
                return new IfNode(cond, then, Statement());
            }
            i = save;
            return new IfNode(cond, then, null);
        }
        if (k.Is("BEGIN") && !(i + 1 < t.Count && t[i + 1].IsAny("TRAN", "TRANSACTION")))
        {
            i++;
            var body = new List<Node>();
            while (SkipSemis() && !t[i].Is("END")) body.Add(Statement());
            if (i >= t.Count) throw Engine.Syntax("BEGIN");
            i++;
            return new Block(body);
        }
        int st = i++;
        Scan(k);
        return new Stmt(t.GetRange(st, i - st));
    }

    /// <summary>Moves i to the next top-level token that starts another statement.</summary>
    void Scan(Tok? first)
    {
        int depth = 0, cases = 0;
        bool values = false, set = false;
        for (; i < t.Count; i++)
        {
            var x = t[i];
            if (x.IsOp("(")) depth++;
            else if (x.IsOp(")")) depth--;
            else if (x.Is("CASE")) cases++;
            else if (x.Is("END") && cases > 0) cases--;
            else if (depth == 0 && cases == 0)
            {
                if (x.IsOp(";")) return;
                if (x.Is("VALUES")) values = true;
                if (x.Type != T.Id || !Starts.Contains(x.Text)) continue;
                if (x.Is("SELECT") && t[i - 1].IsAny("UNION", "ALL", "EXCEPT", "INTERSECT", "AS")) continue;
                if (first != null && first.Is("INSERT") && !values && x.IsAny("SELECT", "EXEC", "EXECUTE")) continue;
                if (first != null && first.Is("UPDATE") && x.Is("SET") && !set) { set = true; continue; }
                if (first != null && first.Is("WITH") && t[i - 1].IsOp(")") && !set) { set = true; continue; }   // CTE body
                return;
            }
        }
    }
}

/// <summary>Rewrites one T-SQL statement (as tokens) into SQLite SQL.</summary>
static class Tsql
{
    /// <summary>
    /// SYSDATETIME() also gets this millisecond-precision text, where SQL Server returns
    /// datetime2(7) with 100-nanosecond precision.
    /// </summary>
    public const string Now = "(strftime('%Y-%m-%d %H:%M:%f','now','localtime'))";
    static readonly Dictionary<string, string> Fn = new(StringComparer.OrdinalIgnoreCase)
    {
        ["isnull"] = "ifnull", ["len"] = "tsql_len", ["substring"] = "substr", ["charindex"] = "tsql_charindex",
        ["left"] = "tsql_left", ["right"] = "tsql_right", ["year"] = "tsql_year", ["month"] = "tsql_month",
        ["day"] = "tsql_day",
    };
    static readonly HashSet<string> StrFns = new(StringComparer.OrdinalIgnoreCase)
    {
        "rtrim", "ltrim", "trim", "upper", "lower", "substr", "replace", "tsql_left", "tsql_right", "tsql_convert", "char", "nchar",
    };
    static readonly string[] Hints = ["NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "NOWAIT", "READPAST", "TABLOCK", "TABLOCKX", "XLOCK", "PAGLOCK"];
    public static string Base(string ty) => new(ty.ToLowerInvariant().TakeWhile(char.IsLetterOrDigit).ToArray());
    public static bool IsCharType(string ty) => ty.ToLowerInvariant() is "char" or "varchar" or "nchar" or "nvarchar" or "text" or "ntext" or "sysname";

    public static string ToSqlite(List<Tok> input, Ctx c, List<string> used)
    {
        var t = Rewrite(MergeNames(input, c), c);
        bool create = t.Count > 2 && t[0].Is("CREATE");
        if (create) CleanCreate(t);
        Converts(t);
        Tops(t);
        if (create && t[1].Is("TABLE")) CreateTable(t);
        Concats(t, c);
        return Render(t, used);
    }

    public static int Match(List<Tok> t, int open)
    {
        for (int d = 0, j = open; j < t.Count; j++)
            if (t[j].IsOp("(")) d++;
            else if (t[j].IsOp(")") && --d == 0) return j;
        throw Engine.Syntax("(");
    }

    /// <summary>Ranges [start,end) of the top-level comma-separated items between from and to.</summary>
    public static List<(int S, int E)> Split(List<Tok> t, int from, int to)
    {
        var r = new List<(int, int)>();
        int d = 0, s = from;
        for (int j = from; j < to; j++)
        {
            if (t[j].IsOp("(")) d++;
            else if (t[j].IsOp(")")) d--;
            else if (d == 0 && t[j].IsOp(",")) { r.Add((s, j)); s = j + 1; }
        }
        if (to > from) r.Add((s, to));
        return r;
    }

    /// <summary>Reads a possibly qualified name (db.schema.obj, db..obj, [a].[b]) starting at i.</summary>
    public static List<Tok?> NameParts(List<Tok> t, ref int i)
    {
        var parts = new List<Tok?> { t[i] };
        while (i + 1 < t.Count && t[i + 1].IsOp("."))
        {
            if (i + 2 < t.Count && t[i + 2].IsName) { parts.Add(t[i + 2]); i += 2; }
            else if (i + 2 < t.Count && t[i + 2].IsOp(".")) { parts.Add(null); i++; }
            else break;
        }
        return parts;
    }

    /// <summary>Database part (null when none) and object name of a qualified name.</summary>
    public static (string? Db, Tok Obj) Qualify(List<Tok?> parts)
    {
        // The server part of a four-part name is dropped, so a linked-server name is ignored
        // rather than resolved as SQL Server does.
        if (parts.Count == 4) parts.RemoveAt(0);
        string? db = null;
        if (parts.Count == 3) { db = parts[0]?.Text; parts.RemoveRange(0, 2); }
        else if (parts.Count == 2 && parts[0] is { } s && s.Text.Equals("dbo", StringComparison.OrdinalIgnoreCase)) parts.RemoveAt(0);
        if (parts.Any(p => p == null) || parts.Count > 2) throw Engine.Syntax(".");
        return (db, parts.Count == 1 ? parts[0]! : Tok.Raw(string.Join(".", parts.Select(p => Render1(p!))), parts[^1]!.Text));
    }

    static List<Tok> MergeNames(List<Tok> t, Ctx c)
    {
        var r = new List<Tok>();
        for (int i = 0; i < t.Count; i++)
        {
            if (!t[i].IsName || i + 1 >= t.Count || !t[i + 1].IsOp(".")) { r.Add(t[i]); continue; }
            var (db, obj) = Qualify(NameParts(t, ref i));
            if (db != null && !db.Equals(c.D.Name, StringComparison.OrdinalIgnoreCase))
                obj = Tok.Raw("\"" + c.D.Attach(db) + "\"." + Render1(obj), obj.Text);
            r.Add(obj);
        }
        return r;
    }

    static List<Tok> Rewrite(List<Tok> t, Ctx c)
    {
        var r = new List<Tok>();
        for (int i = 0; i < t.Count; i++)
        {
            var x = t[i];
            bool call = i + 1 < t.Count && t[i + 1].IsOp("(");
            bool empty = call && i + 2 < t.Count && t[i + 2].IsOp(")");
            // @@ERROR and @@TRANCOUNT always read 0 here, unlike SQL Server, which gives the last
            // error number and the open transaction count. @@ROWCOUNT maps to SQLite changes(),
            // which counts only rows changed by INSERT, UPDATE or DELETE, whereas SQL Server also
            // counts rows a SELECT returns. Any other @@ name, such as @@SPID, fails with error
            // 137 even though SQL Server defines it.
            if (x.Type == T.Var && x.Text.StartsWith("@@"))
                r.Add(x.Text.ToLowerInvariant() switch
                {
                    "@@identity" => Tok.Raw("last_insert_rowid()"),
                    "@@rowcount" => Tok.Raw("changes()"),
                    "@@error" or "@@trancount" => new Tok(T.Num, "0"),
                    _ => throw new SqlErr(137, $"Must declare the scalar variable \"{x.Text}\".", 15),
                });
            else if (x.IsAny("GETDATE", "SYSDATETIME", "SCOPE_IDENTITY", "DB_NAME") && empty)
            {
                // SCOPE_IDENTITY() and @@IDENTITY give the same value here, unlike SQL Server,
                // where @@IDENTITY can report an identity that a trigger inserted.
                r.Add(x.Is("SCOPE_IDENTITY") ? Tok.Raw("last_insert_rowid()") : x.Is("DB_NAME") ? new Tok(T.Str, c.D.Name) : Tok.Raw(Now));
                i += 2;
            }
            else if (x.Is("CURRENT_TIMESTAMP")) r.Add(Tok.Raw(Now));
            else if (x.Type == T.Id && call && Fn.TryGetValue(x.Text, out var fn)) r.Add(Tok.Id(fn));
            else if (x.Is("WITH") && call && i + 2 < t.Count && t[i + 2].IsAny(Hints)) i = Match(t, i + 1);
            else if (x.Is("max") && i > 1 && t[i - 1].IsOp("(") && t[i - 2].IsName && i + 1 < t.Count && t[i + 1].IsOp(")"))
                r.Add(new Tok(T.Num, "2147483647"));
            else if (x.Is("DELETE") && i == 0 && i + 1 < t.Count && !t[i + 1].Is("FROM")) { r.Add(x); r.Add(Tok.Id("FROM")); }
            else r.Add(x);
        }
        return r;
    }

    /// <summary>CONVERT(type, x[, style]) and CAST(x AS type), innermost first.</summary>
    static void Converts(List<Tok> t)
    {
        for (int i = t.Count - 2; i >= 0; i--)
        {
            if (!t[i].IsAny("CONVERT", "CAST") || !t[i + 1].IsOp("(")) continue;
            int close = Match(t, i + 1);
            List<Tok> type, expr;
            List<Tok>? style = null;
            if (t[i].Is("CONVERT"))
            {
                var a = Split(t, i + 2, close);
                if (a.Count < 2) throw Engine.Syntax(")");
                type = t.GetRange(a[0].S, a[0].E - a[0].S);
                expr = t.GetRange(a[1].S, a[1].E - a[1].S);
                if (a.Count > 2) style = t.GetRange(a[2].S, a[2].E - a[2].S);
            }
            else
            {
                int asAt = -1;
                for (int d = 0, j = i + 2; j < close; j++)
                {
                    if (t[j].IsOp("(")) d++; else if (t[j].IsOp(")")) d--;
                    else if (d == 0 && t[j].Is("AS")) asAt = j;
                }
                if (asAt < 0) throw Engine.Syntax(")");
                expr = t.GetRange(i + 2, asAt - i - 2);
                type = t.GetRange(asAt + 1, close - asAt - 1);
            }
            // bit becomes INTEGER, so CAST(5 AS bit) stays 5 where SQL Server gives 1. A decimal
            // or numeric with no scale becomes REAL, so CAST(1.7 AS decimal(10)) stays 1.7 where
            // SQL Server's scale of 0 gives 2.
            string ty = type[0].Text.ToLowerInvariant();
            var r = new List<Tok>();
            void Call(string fn, params List<Tok>[] args)
            {
                r.Add(Tok.Id(fn)); r.Add(Tok.Op("("));
                for (int k = 0; k < args.Length; k++) { if (k > 0) r.Add(Tok.Op(",")); r.AddRange(args[k]); }
                r.Add(Tok.Op(")"));
            }
            void Cast(string to) { r.AddRange([Tok.Id("CAST"), Tok.Op("(")]); r.AddRange(expr); r.AddRange([Tok.Id("AS"), Tok.Id(to), Tok.Op(")")]); }
            // A character target loses its length, so CONVERT(varchar(3), 'abcdef') gives 'abcdef'
            // here where SQL Server gives 'abc'.
            if (IsCharType(ty)) { if (style != null) Call("tsql_convert", expr, style); else Cast("TEXT"); }
            else if (ty is "int" or "bigint" or "smallint" or "tinyint" or "bit" or "integer") Cast("INTEGER");
            else if (ty is "decimal" or "numeric" && type.Count >= 5 && type[3].IsOp(","))
            {
                // Only the scale is kept. The value is a rounded floating REAL rather than an
                // exact decimal, and a value too large for the precision raises no overflow, as it
                // would in SQL Server.
                Cast("REAL");
                var cast = new List<Tok>(r);
                r.Clear();
                Call("round", cast, [type[4]]);
            }
            else if (ty is "decimal" or "numeric" or "money" or "smallmoney" or "float" or "real") Cast("REAL");
            else if (ty is "datetime" or "date" or "smalldatetime" or "datetime2")
                Call("tsql_todate", expr, style ?? [new Tok(T.Num, "0")], [new Tok(T.Num, ty == "date" ? "1" : "0")]);
            else { r.AddRange(t.GetRange(i, close - i + 1)); if (t[i].Is("CONVERT")) throw new SqlErr(243, $"Type {ty} is not a defined system type."); }
            t.RemoveRange(i, close - i + 1);
            t.InsertRange(i, r);
        }
    }

    /// <summary>TOP n / TOP (n) becomes LIMIT n at the end of its (sub)query.</summary>
    static void Tops(List<Tok> t)
    {
        for (int i = 0; i < t.Count; i++)
        {
            if (!t[i].Is("TOP") || i + 1 >= t.Count) continue;
            int e;
            List<Tok> n;
            if (t[i + 1].IsOp("(")) { e = Match(t, i + 1); n = t.GetRange(i + 1, e - i); e++; }
            else { n = [t[i + 1]]; e = i + 2; }
            // TOP n PERCENT is removed with no LIMIT, so every row comes back where SQL Server
            // returns that share. WITH TIES is also dropped, so rows that tie with the last one
            // are not added.
            bool pct = e < t.Count && t[e].Is("PERCENT");
            if (pct) e++;
            if (e + 1 < t.Count && t[e].Is("WITH") && t[e + 1].Is("TIES")) e += 2;
            t.RemoveRange(i, e - i);
            if (pct) continue;
            int j = i;
            for (int d = 0; j < t.Count; j++)
                if (t[j].IsOp("(")) d++;
                else if (t[j].IsOp(")") && --d < 0) break;
            t.Insert(j, Tok.Id("LIMIT"));
            t.InsertRange(j + 1, n);
            i--;
        }
    }

    /// <summary>Drops SQL Server storage clauses from CREATE TABLE / INDEX.</summary>
    static void CleanCreate(List<Tok> t)
    {
        for (int i = 0; i < t.Count; i++)
        {
            int drop = 0;
            if (t[i].IsAny("CLUSTERED", "NONCLUSTERED")) drop = 1;
            else if (t[i].IsAny("ON", "TEXTIMAGE_ON") && i + 1 < t.Count && t[i + 1].Text.Equals("PRIMARY", StringComparison.OrdinalIgnoreCase)
                     && !(i + 2 < t.Count && t[i + 2].Is("KEY"))) drop = 2;
            else if (t[i].Is("WITH") && i + 3 < t.Count && t[i + 1].IsOp("(") && t[i + 2].Type == T.Id && t[i + 3].IsOp("="))
                drop = Match(t, i + 1) - i + 1;
            if (drop > 0) t.RemoveRange(i--, drop);
        }
    }

    /// <summary>IDENTITY columns become rowid aliases; text columns get COLLATE NOCASE.</summary>
    static void CreateTable(List<Tok> t)
    {
        int open = t.FindIndex(x => x.IsOp("("));
        if (open < 0) return;
        int close = Match(t, open);
        var defs = Split(t, open + 1, close).Select(r => t.GetRange(r.S, r.E - r.S)).ToList();
        string? ident = defs.FirstOrDefault(d => d.Any(x => x.Is("IDENTITY")))?[0].Text;
        var outDefs = new List<List<Tok>>();
        foreach (var d in defs)
        {
            if (d.Count == 0) continue;
            // The IDENTITY seed and increment and the declared column type are dropped.
            // IDENTITY(100,10) therefore numbers 1, 2, 3 on an empty table here, not 100, 110, 120
            // as in SQL Server.
            if (d.Any(x => x.Is("IDENTITY")))
                outDefs.Add([d[0], Tok.Id("INTEGER"), Tok.Id("PRIMARY"), Tok.Id("KEY"), Tok.Id("AUTOINCREMENT")]);
            else if (d[0].IsAny("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK"))
            {
                int k = d.FindIndex(x => x.Is("KEY"));
                var cols = k > 0 && d[k - 1].Is("PRIMARY") && k + 1 < d.Count && d[k + 1].IsOp("(")
                    ? d.GetRange(k + 2, Match(d, k + 1) - k - 2).Where(x => !x.IsAny("ASC", "DESC")).ToList() : null;
                if (ident == null || cols is not [var only] || !only.Text.Equals(ident, StringComparison.OrdinalIgnoreCase)) outDefs.Add(d);
            }
            else
            {
                if (d.Count > 1 && IsCharType(d[1].Text))
                {
                    // Any declared collation is replaced by NOCASE, which SQLite folds only for
                    // ASCII letters. A case-sensitive collation therefore compares
                    // case-insensitively, and 'É' does not equal 'é', unlike a case-insensitive
                    // SQL Server collation.
                    int col = d.FindIndex(x => x.Is("COLLATE"));
                    if (col >= 0 && col + 1 < d.Count) d[col + 1] = Tok.Id("NOCASE");
                    else d.InsertRange(d.Count > 2 && d[2].IsOp("(") ? Match(d, 2) + 1 : 2, [Tok.Id("COLLATE"), Tok.Id("NOCASE")]);
                }
                outDefs.Add(d);
            }
        }
        var r = t.GetRange(0, open + 1);
        for (int k = 0; k < outDefs.Count; k++) { if (k > 0) r.Add(Tok.Op(",")); r.AddRange(outDefs[k]); }
        r.Add(Tok.Op(")"));
        t.Clear();
        t.AddRange(r);
    }

    /// <summary>String '+' becomes '||' when an operand is known to be text.</summary>
    static void Concats(List<Tok> t, Ctx c)
    {
        var plus = Enumerable.Range(1, Math.Max(0, t.Count - 2)).Where(i => t[i].IsOp("+")
            && (t[i - 1].Type is not T.Op || t[i - 1].IsOp(")") || t[i - 1].Is("END"))).ToList();
        if (plus.Count == 0) return;
        Dictionary<string, string>? types = null;
        bool Stringy(int a, int b)
        {
            var x = t[a];
            if (a == b)
                return x.Type == T.Str || (x.Type == T.Var && c.Vars.GetValueOrDefault(x.Text.ToLowerInvariant()) is string)
                    || (x.Type is T.Id or T.QId or T.Raw && x.Text != "" && (types ??= c.D.Types()).TryGetValue(x.Text.ToLowerInvariant(), out var ty) && IsCharType(Base(ty)));
            if (x.Type == T.Id && a + 1 < b && t[a + 1].IsOp("(") && Match(t, a + 1) == b)
            {
                if (StrFns.Contains(x.Text)) return true;
                if (x.Is("CAST")) return t[b - 1].Is("TEXT");
                if (x.IsAny("ifnull", "coalesce")) return Split(t, a + 2, b).Any(r => Stringy(r.S, r.E - 1));
            }
            if (x.IsOp("(") && Match(t, a) == b) return t.Skip(a).Take(b - a).Any(y => y.IsOp("||")) || (b - a == 2 && Stringy(a + 1, a + 1));
            return false;
        }
        var s = new bool[plus.Count];
        var rEnd = new int[plus.Count];
        for (int k = 0; k < plus.Count; k++)
        {
            int p = plus[k], ls = p - 1, re = p + 1;
            if (t[p - 1].IsOp(")")) { ls = OpenOf(t, p - 1); if (ls > 0 && t[ls - 1].Type == T.Id) ls--; }
            if (t[re].IsOp("(")) re = Match(t, re);
            else if (t[re].Type == T.Id && re + 1 < t.Count && t[re + 1].IsOp("(")) re = Match(t, re + 1);
            rEnd[k] = re;
            s[k] = Stringy(ls, p - 1) || Stringy(p + 1, re);
        }
        for (int k = 0; k + 1 < plus.Count; k++) if (s[k] && rEnd[k] + 1 == plus[k + 1]) s[k + 1] = true;
        for (int k = plus.Count - 1; k > 0; k--) if (s[k] && rEnd[k - 1] + 1 == plus[k]) s[k - 1] = true;
        for (int k = 0; k < plus.Count; k++) if (s[k]) t[plus[k]] = Tok.Op("||");
    }

    /// <summary>
    /// Declared types for "expr AS alias" result columns that SQLite cannot type: an expression over a
    /// decimal/money column is decimal(38, s); a plain column reference or a scalar function call keeps its type.
    /// </summary>
    public static Dictionary<string, string> TypeHints(List<Tok> t, Dictionary<string, string> types)
    {
        var found = new Dictionary<string, string>();
        string? TypeOf(Tok x) => x.IsName ? found.GetValueOrDefault(x.Text.ToLowerInvariant()) ?? types.GetValueOrDefault(x.Text.ToLowerInvariant()) : null;
        for (int pass = 0; pass < 2; pass++)                       // aliases may be used before their subquery
        for (int j = 1; j + 1 < t.Count; j++)
        {
            if (!t[j].Is("AS") || !t[j + 1].IsName) continue;
            int k = j - 1;
            for (int d = 0; k >= 0; k--)
            {
                if (t[k].IsOp(")")) d++;
                else if (t[k].IsOp("(") && --d < 0) break;
                else if (d == 0 && (t[k].IsOp(",") || t[k].IsAny("SELECT", "DISTINCT"))) break;
            }
            var e = t.GetRange(k + 1, j - k - 1);
            if (e.Count == 0 || e.Any(x => x.Is("COUNT"))) continue;
            // SQL Server derives precision and scale for each operator: decimal(10,2) *
            // decimal(10,2) gives decimal(21,4). Here the hint is decimal(38, largest operand
            // scale), which is decimal(38,2) in that case.
            var decs = e.Select(TypeOf).Where(ty => ty != null && Base(ty) is "decimal" or "numeric" or "money").ToList();
            int asAt = e.FindLastIndex(x => x.Is("AS"));
            string? hint = e.Count > 3 && e[0].IsAny("CAST", "CONVERT") && e[1].IsOp("(") && Match(e, 1) == e.Count - 1
                ? string.Concat((e[0].Is("CAST") ? e.GetRange(asAt + 1, e.Count - asAt - 2) : e.GetRange(2, Split(e, 2, e.Count - 1)[0].E - 2)).Select(x => x.Text)).ToLowerInvariant()
                : decs.Count > 0 ? $"decimal(38,{decs.Max(ty => ty!.Contains(',') ? int.Parse(ty[(ty.IndexOf(',') + 1)..].TrimEnd(')', ' ')) : Base(ty!) == "money" ? 4 : 0)})"
                : e.Count == 1 || e.All(x => x.IsName || x.IsOp(".")) ? TypeOf(e[^1])
                : e.Count > 2 && e[1].IsOp("(") || e.Count > 4 && e[1].IsOp(".") && e[3].IsOp("(") ? TypeOf(e[e[1].IsOp("(") ? 0 : 2]) : null;
            if (hint != null) found[t[j + 1].Text.ToLowerInvariant()] = hint;
        }
        return found;
    }

    static int OpenOf(List<Tok> t, int close)
    {
        for (int d = 0, j = close; j >= 0; j--)
            if (t[j].IsOp(")")) d++;
            else if (t[j].IsOp("(") && --d == 0) return j;
        throw Engine.Syntax(")");
    }

    static string Render1(Tok x) => x.Type switch
    {
        T.Str => "'" + x.Text.Replace("'", "''") + "'",
        T.QId => "\"" + x.Text.Replace("\"", "\"\"") + "\"",
        T.Raw => x.Sql!,
        _ => x.Text,
    };

    static string Render(List<Tok> t, List<string> used)
    {
        var sb = new StringBuilder();
        for (int i = 0; i < t.Count; i++)
        {
            var x = t[i];
            if (i > 0 && !x.IsOp(".") && !t[i - 1].IsOp(".")) sb.Append(' ');
            if (x.Type == T.Var) { used.Add(x.Text.ToLowerInvariant()); sb.Append(x.Text.ToLowerInvariant()); }
            else sb.Append(Render1(x));
        }
        return sb.ToString();
    }
}
