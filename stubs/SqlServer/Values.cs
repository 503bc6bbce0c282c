// Stand-in for Microsoft SQL Server: SQL Server column types of SQLite values, and their TDS encoding.
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServerStub;

enum SqlType { Int, BigInt, SmallInt, TinyInt, Bit, Float, Money, Decimal, DateTime, Guid, NVarChar, Binary }

sealed class Col
{
    public string Name; public SqlType Type; public int Len; public int Prec = 18, Scale;
    public bool Nullable = true, Ident, Key, Expr = true; public int Table; public string Base;
}

static class Values
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    /// <summary>Date text in the program's culture (vi-VN: day first, the time's SA/CH), read as a day-first session of its users reads it.</summary>
    static readonly CultureInfo Vi = CultureInfo.GetCultureInfo("vi-VN");
    static readonly Regex DateText = new(@"^\d{4}-\d{2}-\d{2}( \d{2}:\d{2}(:\d{2}(\.\d+)?)?)?$");
    static readonly string[] DateFormats = { "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyyMMdd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss" };

    /// <summary>A time rounded to SQL Server's datetime steps (1/300 second).</summary>
    public static DateTime Tick(DateTime d) => d.Date.AddMilliseconds(Math.Round(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3) / 0.3));
    public static string Date(DateTime d) => d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv);

    public static bool TryDate(object v, out DateTime d, int style = 0)
    {
        d = default;
        if (v is not string s) return false;
        s = s.Trim();
        if (style == 103 || style == 3) return DateTime.TryParseExact(s, new[] { "dd/MM/yyyy", "d/M/yyyy", "dd/MM/yy", "dd/MM/yyyy HH:mm:ss" }, Inv, DateTimeStyles.None, out d);
        if (style == 101 || style == 1) return DateTime.TryParseExact(s, new[] { "MM/dd/yyyy", "M/d/yyyy", "MM/dd/yy" }, Inv, DateTimeStyles.None, out d);
        return DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.None, out d) || DateTime.TryParse(s, Vi, DateTimeStyles.None, out d) || DateTime.TryParse(s, Inv, DateTimeStyles.None, out d);
    }

    /// <summary>A value as SQLite stores it (long, double, string, byte[] or null).</summary>
    public static object Store(object v) => v switch
    {
        null or DBNull => null,
        bool b => b ? 1L : 0L,
        int or long or short or byte => Convert.ToInt64(v),
        float or double or decimal => Convert.ToDouble(v),
        DateTime d => Date(d),
        Guid g => g.ToString().ToUpperInvariant(),
        _ => v
    };

    /// <summary>The SQL Server type named by a declaration such as "nvarchar(50)" or "decimal(18,2)".</summary>
    public static Col FromDecl(string decl)
    {
        var m = Regex.Match(decl ?? "", @"^\s*([A-Za-z_ ]+?)\s*(\(\s*(\w+)\s*(,\s*(\d+)\s*)?\))?\s*$");
        if (!m.Success) return null;
        string n = m.Groups[1].Value.ToLowerInvariant();
        int.TryParse(m.Groups[3].Value, out int a); int.TryParse(m.Groups[5].Value, out int b);
        if (m.Groups[3].Value.Equals("max", StringComparison.OrdinalIgnoreCase)) a = int.MaxValue;
        var c = new Col();
        switch (n)
        {
            case "int": case "integer": c.Type = SqlType.Int; break;
            case "bigint": c.Type = SqlType.BigInt; break;
            case "smallint": c.Type = SqlType.SmallInt; break;
            case "tinyint": c.Type = SqlType.TinyInt; break;
            case "bit": c.Type = SqlType.Bit; break;
            case "float": case "real": case "double": c.Type = SqlType.Float; break;
            case "money": case "smallmoney": c.Type = SqlType.Money; break;
            case "decimal": case "numeric": c.Type = SqlType.Decimal; c.Prec = a > 0 ? Math.Min(a, 38) : 18; c.Scale = b; break;
            case "datetime": case "smalldatetime": case "date": case "datetime2": case "time": c.Type = SqlType.DateTime; break;
            case "uniqueidentifier": c.Type = SqlType.Guid; break;
            case "char": case "varchar": case "nchar": case "nvarchar": case "sysname": c.Type = SqlType.NVarChar; c.Len = a > 0 ? a : n == "sysname" ? 128 : 1; break;
            case "text": case "ntext": case "xml": c.Type = SqlType.NVarChar; c.Len = int.MaxValue; break;
            case "binary": case "varbinary": c.Type = SqlType.Binary; c.Len = a > 0 ? a : 1; break;
            case "image": case "timestamp": case "rowversion": c.Type = SqlType.Binary; c.Len = int.MaxValue; break;
            default: return null;
        }
        return c;
    }

    /// <summary>Column type from the declared type when it fits every value, else from the values themselves.</summary>
    public static Col Describe(string name, string decl, List<object[]> rows, int i)
    {
        var c = decl is "INTEGER" or "REAL" or "TEXT" or "BLOB" ? null : FromDecl(decl);
        if (c != null && rows.All(r => Fits(c, r[i]))) { c.Name = name; FitLen(c, rows, i); return c; }
        var vals = rows.Select(r => r[i]).Where(v => v != null).ToList();
        c = new Col { Name = name };
        if (vals.Count == 0) c.Type = decl is "INTEGER" ? SqlType.Int : decl is "REAL" ? SqlType.Float : SqlType.NVarChar;
        else if (vals.All(v => v is long)) c.Type = vals.All(v => (long)v is >= int.MinValue and <= int.MaxValue) ? SqlType.Int : SqlType.BigInt;
        else if (vals.All(v => v is long or double)) c.Type = SqlType.Float;
        else if (vals.All(v => v is byte[])) c.Type = SqlType.Binary;
        else if (vals.All(v => v is string s && DateText.IsMatch(s))) c.Type = SqlType.DateTime;
        else c.Type = SqlType.NVarChar;
        FitLen(c, rows, i);
        return c;
    }

    static void FitLen(Col c, List<object[]> rows, int i)
    {
        if (c.Type is not (SqlType.NVarChar or SqlType.Binary)) return;
        foreach (var r in rows)
            if (r[i] != null) c.Len = Math.Max(c.Len, r[i] is byte[] b ? b.Length : Text(r[i]).Length);
        if (c.Len == 0) c.Len = 1;
    }

    static bool Fits(Col c, object v)
    {
        if (v == null) return true;
        return c.Type switch
        {
            SqlType.NVarChar => v is not byte[],
            SqlType.Binary => v is byte[],
            SqlType.DateTime => TryDate(v, out _),
            SqlType.Guid => v is string s && Guid.TryParse(s, out _),
            _ => Num(v) != null
        };
    }

    public static string Text(object v) => v switch
    {
        double d => d.ToString("0.############", Inv),
        byte[] b => Encoding.UTF8.GetString(b),
        _ => Convert.ToString(v, Inv)
    };

    public static double? Num(object v) => v switch
    {
        long l => l, double d => d,
        string s when double.TryParse(s.Trim(), NumberStyles.Float, Inv, out var d) => d,
        string s when s.Equals("true", StringComparison.OrdinalIgnoreCase) => 1,
        string s when s.Equals("false", StringComparison.OrdinalIgnoreCase) => 0,
        _ => null
    };

    static int DecLen(int p) => p <= 9 ? 5 : p <= 19 ? 9 : p <= 28 ? 13 : 17;
    static bool Big(Col c) => c.Len > (c.Type == SqlType.Binary ? 8000 : 4000);

    public static void WriteTypeInfo(TokenWriter w, Col c)
    {
        switch (c.Type)
        {
            case SqlType.Int: w.U8(0x26); w.U8(4); break;
            case SqlType.BigInt: w.U8(0x26); w.U8(8); break;
            case SqlType.SmallInt: w.U8(0x26); w.U8(2); break;
            case SqlType.TinyInt: w.U8(0x26); w.U8(1); break;
            case SqlType.Bit: w.U8(0x68); w.U8(1); break;
            case SqlType.Float: w.U8(0x6D); w.U8(8); break;
            case SqlType.Money: w.U8(0x6E); w.U8(8); break;
            case SqlType.Decimal: w.U8(0x6A); w.U8(DecLen(c.Prec)); w.U8(c.Prec); w.U8(c.Scale); break;
            case SqlType.DateTime: w.U8(0x6F); w.U8(8); break;
            case SqlType.Guid: w.U8(0x24); w.U8(16); break;
            case SqlType.NVarChar: w.U8(0xE7); w.U16(Big(c) ? 0xFFFF : c.Len * 2); w.Raw(new byte[] { 0x09, 0x04, 0xD0, 0x00, 0x34 }); break;
            case SqlType.Binary: w.U8(0xA5); w.U16(Big(c) ? 0xFFFF : c.Len); break;
        }
    }

    public static void WriteMeta(TokenWriter w, List<Col> cols)
    {
        w.U8(0x81); w.U16(cols.Count);
        foreach (var c in cols)
        {
            w.U32(0); w.U16((c.Nullable ? 1 : 0) | (c.Ident ? 0x10 : 0x08)); WriteTypeInfo(w, c); w.BVar(c.Name);
        }
    }

    /// <summary>Browse-mode metadata (SET NO_BROWSETABLE ON): TABNAME and COLINFO tokens.</summary>
    public static void WriteBrowse(TokenWriter w, List<Col> cols, List<string> tables)
    {
        w.Sized(0xA4, t => { foreach (var n in tables) { t.U8(1); t.USVar(n); } });
        w.Sized(0xA5, t =>
        {
            for (int i = 0; i < cols.Count; i++)
            {
                var c = cols[i]; bool diff = c.Base != null && c.Base != c.Name;
                t.U8(i + 1); t.U8(c.Table); t.U8((c.Expr ? 4 : 0) | (c.Key ? 8 : 0) | (diff ? 0x20 : 0));
                if (diff) t.BVar(c.Base);
            }
        });
    }

    public static void WriteValue(TokenWriter w, Col c, object v)
    {
        if (c.Type is SqlType.NVarChar or SqlType.Binary)
        {
            byte[] b = v == null ? null : c.Type == SqlType.Binary ? (byte[])v : Encoding.Unicode.GetBytes(Text(v));
            if (Big(c))
            {
                if (b == null) { w.U64(-1); return; }
                w.U64(b.Length); if (b.Length > 0) { w.U32(b.Length); w.Raw(b); }
                w.U32(0); return;
            }
            if (b == null) w.U16(0xFFFF); else { w.U16(b.Length); w.Raw(b); }
            return;
        }
        if (v == null) { w.U8(0); return; }
        double d = c.Type is SqlType.DateTime or SqlType.Guid ? 0 : Num(v).Value;
        switch (c.Type)
        {
            case SqlType.Int: w.U8(4); w.U32((long)d); break;
            case SqlType.BigInt: w.U8(8); w.U64(v is long l ? l : (long)d); break;
            case SqlType.SmallInt: w.U8(2); w.U16((int)d); break;
            case SqlType.TinyInt: w.U8(1); w.U8((int)d); break;
            case SqlType.Bit: w.U8(1); w.U8(d != 0 ? 1 : 0); break;
            case SqlType.Float: w.U8(8); w.Raw(BitConverter.GetBytes(d)); break;
            case SqlType.Money:
                {
                    long m = (long)Math.Round((decimal)d * 10000m); w.U8(8); w.U32(m >> 32); w.U32(m & 0xFFFFFFFF); break;
                }
            case SqlType.Decimal:
                {
                    decimal x = (decimal)d; for (int i = 0; i < c.Scale; i++) x *= 10m;
                    x = decimal.Truncate(Math.Round(x, 0, MidpointRounding.AwayFromZero));
                    var bits = decimal.GetBits(Math.Abs(x));
                    var mag = new byte[DecLen(c.Prec) - 1];
                    for (int i = 0; i < Math.Min(12, mag.Length); i++) mag[i] = (byte)(bits[i / 4] >> (8 * (i % 4)));
                    w.U8(mag.Length + 1); w.U8(x < 0 ? 0 : 1); w.Raw(mag); break;
                }
            case SqlType.DateTime:
                {
                    TryDate(v, out var t); var span = t - new DateTime(1900, 1, 1);
                    int days = (int)Math.Floor(span.TotalDays);
                    w.U8(8); w.U32(days); w.U32((long)Math.Round((span - TimeSpan.FromDays(days)).TotalMilliseconds * 0.3)); break;
                }
            case SqlType.Guid: w.U8(16); w.Raw(Guid.Parse(Text(v)).ToByteArray()); break;
        }
    }
}
