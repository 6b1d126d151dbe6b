// Stand-in for Microsoft SQL Server: T-SQL built-in functions (LEN, LEFT, YEAR, CONVERT styles...)
// registered as SQLite functions, and the date-time text format used for storage. Not the real product.
using System.Globalization;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

static class Builtins
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    static readonly string[] Iso = ["yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd",
        "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss"];
    static readonly string[] Dmy = ["d-M-yyyy", "d/M/yyyy", "d.M.yyyy", "d-M-yyyy H:mm:ss", "d/M/yyyy H:mm:ss", "d-M-yyyy H:mm", "d/M/yyyy H:mm"];
    static readonly string[] Mdy = ["M/d/yyyy", "M-d-yyyy", "M/d/yyyy H:mm:ss", "M-d-yyyy H:mm:ss"];

    /// <summary>Date-time values are stored as this text (what GETDATE() yields).</summary>
    public static string Fmt(DateTime d) => d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv);

    /// <summary>Stored date-time text and the common T-SQL literal forms (day first unless style 101/110).</summary>
    public static DateTime? ParseDate(object? v, long style = 0)
    {
        if (v is DateTime dt) return dt;
        // Without style 101 or 110, day-first forms are tried before month-first ones, so
        // '01/02/2000' gives 1 February. SQL Server under us_english reads it month first, as 2
        // January.
        string[] f = style is 101 or 110 ? [.. Iso, .. Mdy, .. Dmy] : [.. Iso, .. Dmy, .. Mdy];
        return v is string s && DateTime.TryParseExact(s.Trim(), f, Inv, DateTimeStyles.AllowWhiteSpaces, out var d) ? d : null;
    }

    /// <summary>CONVERT(varchar, date, style).</summary>
    static string Style(DateTime d, long style) => d.ToString(style switch
    {
        101 => "MM/dd/yyyy", 103 => "dd/MM/yyyy", 104 => "dd.MM.yyyy", 105 => "dd-MM-yyyy", 110 => "MM-dd-yyyy",
        111 => "yyyy/MM/dd", 112 => "yyyyMMdd", 108 => "HH:mm:ss", 23 => "yyyy-MM-dd", 120 => "yyyy-MM-dd HH:mm:ss",
        _ => "yyyy-MM-dd HH:mm:ss.fff",
    }, Inv);

    static string? S(object? v) => v == null ? null : v is byte[] b ? System.Text.Encoding.UTF8.GetString(b) : Convert.ToString(v, Inv);
    static long L(object? v) => Convert.ToInt64(v is string s ? double.Parse(s, Inv) : v, Inv);

    public static void Register(SqliteConnection conn)
    {
        void F(string name, Func<object?[], object?> f) =>
            conn.CreateFunction(name, (object?[] a) => f(a.Select(x => x is DBNull ? null : x).ToArray()), false);
        object? Date(object? v, Func<DateTime, object?> f) => ParseDate(v) is DateTime d ? f(d) : null;

        F("tsql_len", a => S(a[0]) is string s ? (long)s.TrimEnd(' ').Length : null);
        F("tsql_left", a => S(a[0]) is string s && a[1] != null ? s[..(int)Math.Clamp(L(a[1]), 0, s.Length)] : null);
        F("tsql_right", a => S(a[0]) is string s && a[1] != null ? s[(s.Length - (int)Math.Clamp(L(a[1]), 0, s.Length))..] : null);
        F("tsql_charindex", a => S(a[0]) is string f && S(a[1]) is string s
            ? (long)s.IndexOf(f, (int)Math.Clamp(a.Length > 2 ? L(a[2]) - 1 : 0, 0, s.Length), StringComparison.OrdinalIgnoreCase) + 1 : null);
        F("tsql_year", a => Date(a[0], d => (long)d.Year));
        F("tsql_month", a => Date(a[0], d => (long)d.Month));
        F("tsql_day", a => Date(a[0], d => (long)d.Day));
        // Any style missing from Style's table, style 0 included, gives 'yyyy-MM-dd HH:mm:ss.fff'.
        // SQL Server's style 0 gives a month-name form such as 'Jan  1 2000 12:00AM'.
        F("tsql_convert", a => a[0] is string s && ParseDate(s) is DateTime d ? Style(d, a[1] == null ? 0 : L(a[1])) : S(a[0]));
        F("tsql_todate", a => ParseDate(a[0], a[1] == null ? 0 : L(a[1])) is DateTime d ? Fmt(L(a[2]) == 1 ? d.Date : d)
            : a[0] == null ? null : throw new SqlErr(241, "Conversion failed when converting date and/or time from character string."));
    }
}
