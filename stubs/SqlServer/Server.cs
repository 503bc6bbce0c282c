// Stand-in for Microsoft SQL Server: the data folder (one SQLite file per database, master's lists),
// the system views each session sees, and the built-in functions that SQLite lacks.
using System.Globalization;
using System.Net;
using System.Net.Sockets;
using System.Security.Cryptography;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServerStub;

static class Program
{
    static void Main(string[] a)
    {
        int port = 1433; string data = "./.data";
        for (int i = 0; i + 1 < a.Length; i++)
            if (a[i] == "--port") port = int.Parse(a[++i]); else if (a[i] == "--data") data = a[++i];
        var srv = new Server(Path.GetFullPath(data));
        var l = new TcpListener(IPAddress.Loopback, port); l.Start();
        Console.WriteLine($"SQL Server stand-in on 127.0.0.1:{port}, data in {srv.Dir}");
        while (true)
        {
            var c = l.AcceptTcpClient(); c.NoDelay = true;
            new Thread(() => new Conn(srv, c).Run()) { IsBackground = true }.Start();
        }
    }
}

sealed class Server
{
    public readonly string Dir, Master;
    int spids = 50;
    public const string Collation = "SQL_Latin1_General_CP1_CI_AS";

    public Server(string dir)
    {
        Dir = dir; Directory.CreateDirectory(dir); Master = Path.Combine(dir, "master.mdf");
        using var c = Raw(Master);
        Exec(c, "PRAGMA journal_mode=WAL; CREATE TABLE IF NOT EXISTS sysprocs(name nvarchar(128) PRIMARY KEY COLLATE NOCASE, def ntext, crdate datetime);" +
            "CREATE TABLE IF NOT EXISTS sysdbs(name nvarchar(128) PRIMARY KEY COLLATE NOCASE, dbid smallint, crdate datetime, filename nvarchar(260), collation nvarchar(128));" +
            "CREATE TABLE IF NOT EXISTS sysxlogins(name nvarchar(128) PRIMARY KEY COLLATE NOCASE, password nvarchar(64), dbname nvarchar(128), createdate datetime, sid nvarchar(64));" +
            "INSERT OR IGNORE INTO sysdbs VALUES ('master', 1, @0, @1, @2)", Values.Date(DateTime.Now), Master, Collation);
    }

    public int NextSpid() => Interlocked.Increment(ref spids);

    public static SqliteConnection Raw(string file)
    {
        var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, Pooling = false, DefaultTimeout = 30 }.ToString());
        c.Open(); return c;
    }

    public static int Exec(SqliteConnection c, string sql, params object[] args)
    {
        using var cmd = c.CreateCommand(); cmd.CommandText = sql;
        for (int i = 0; i < args.Length; i++) cmd.Parameters.AddWithValue("@" + i, args[i] ?? DBNull.Value);
        return cmd.ExecuteNonQuery();
    }

    public static object Scalar(SqliteConnection c, string sql, params object[] args)
    {
        using var cmd = c.CreateCommand(); cmd.CommandText = sql;
        for (int i = 0; i < args.Length; i++) cmd.Parameters.AddWithValue("@" + i, args[i] ?? DBNull.Value);
        var v = cmd.ExecuteScalar(); return v is DBNull ? null : v;
    }

    public object M(string sql, params object[] args) { using var c = Raw(Master); return Scalar(c, sql, args); }
    public int MExec(string sql, params object[] args) { using var c = Raw(Master); return Exec(c, sql, args); }

    public string DbFile(string name) => M("SELECT filename FROM sysdbs WHERE name = @0", name) as string;
    public string DbName(string name) => M("SELECT name FROM sysdbs WHERE name = @0", name) as string;
    public static string Hash(string pwd) => "0x" + Convert.ToHexString(SHA256.HashData(Encoding.Unicode.GetBytes(pwd ?? "")));

    /// <summary>Opens a database for a session: master attached as mst, the system views, the functions.</summary>
    public SqliteConnection Open(string db, string file)
    {
        var c = Raw(file);
        bool isMaster = file == Master; string m = isMaster ? "main" : "mst";
        Exec(c, "PRAGMA journal_mode=WAL; CREATE TABLE IF NOT EXISTS sysprocs(name nvarchar(128) PRIMARY KEY COLLATE NOCASE, def ntext, crdate datetime)");
        if (!isMaster) Exec(c, "ATTACH DATABASE @0 AS mst", Master);
        Functions(c);
        string dbl = "'" + db.Replace("'", "''") + "'";
        Exec(c, $@"
CREATE TEMP VIEW sysdatabases AS SELECT name, dbid, crdate, filename, collation, 90 AS cmptlevel FROM {m}.sysdbs;
CREATE TEMP VIEW sys_databases AS SELECT name, dbid AS database_id, crdate AS create_date, collation AS collation_name, 0 AS state, 'ONLINE' AS state_desc, 90 AS compatibility_level FROM {m}.sysdbs;
CREATE TEMP VIEW syslogins AS SELECT sid, name, name AS loginname, dbname, password, createdate, 'us_english' AS language, 0 AS isntname FROM {m}.sysxlogins;
CREATE TEMP VIEW sysxlogins AS SELECT * FROM syslogins;
CREATE TEMP VIEW sys_syslogins AS SELECT * FROM syslogins;
CREATE TEMP VIEW sys_sql_logins AS SELECT name, sid, 'S' AS type, 'SQL_LOGIN' AS type_desc, createdate AS create_date, dbname AS default_database_name, 0 AS is_disabled, password AS password_hash FROM {m}.sysxlogins;
CREATE TEMP VIEW sys_server_principals AS SELECT * FROM sys_sql_logins;
CREATE TEMP VIEW sysobjects AS SELECT name, rowid AS id, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS xtype, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS type, 1 AS uid, NULL AS crdate
  FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' AND name NOT IN ('sysprocs','sysdbs','sysxlogins')
  UNION ALL SELECT name, 1000000 + rowid, 'P', 'P', 1, crdate FROM main.sysprocs
  UNION ALL SELECT name, 2000000 + rowid, 'U', 'U', 1, NULL FROM temp.sqlite_master WHERE type = 'table';
CREATE TEMP VIEW sys_objects AS SELECT name, id AS object_id, xtype AS type, CASE xtype WHEN 'U' THEN 'USER_TABLE' WHEN 'V' THEN 'VIEW' ELSE 'SQL_STORED_PROCEDURE' END AS type_desc, 1 AS schema_id, crdate AS create_date FROM sysobjects;
CREATE TEMP VIEW sys_tables AS SELECT * FROM sys_objects WHERE type = 'U';
CREATE TEMP VIEW sys_views AS SELECT * FROM sys_objects WHERE type = 'V';
CREATE TEMP VIEW sys_procedures AS SELECT * FROM sys_objects WHERE type = 'P';
CREATE TEMP VIEW INFORMATION_SCHEMA_TABLES AS SELECT {dbl} AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name COLLATE NOCASE AS TABLE_NAME, CASE xtype WHEN 'U' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM sysobjects WHERE xtype IN ('U','V');
CREATE TEMP VIEW INFORMATION_SCHEMA_VIEWS AS SELECT {dbl} AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name COLLATE NOCASE AS TABLE_NAME, 'NONE' AS CHECK_OPTION, 'NO' AS IS_UPDATABLE, sql AS VIEW_DEFINITION FROM main.sqlite_master WHERE type = 'view';
CREATE TEMP VIEW INFORMATION_SCHEMA_ROUTINES AS SELECT {dbl} AS ROUTINE_CATALOG, 'dbo' AS ROUTINE_SCHEMA, name COLLATE NOCASE AS ROUTINE_NAME, 'PROCEDURE' AS ROUTINE_TYPE, def AS ROUTINE_DEFINITION FROM main.sysprocs;
CREATE TEMP VIEW INFORMATION_SCHEMA_COLUMNS AS SELECT {dbl} AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, o.name COLLATE NOCASE AS TABLE_NAME, p.name COLLATE NOCASE AS COLUMN_NAME,
  p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, CASE WHEN p.""notnull"" OR p.pk THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, _typename(p.type) AS DATA_TYPE,
  _typelen(p.type) AS CHARACTER_MAXIMUM_LENGTH, _typelen(p.type) * 2 AS CHARACTER_OCTET_LENGTH, _typeprec(p.type) AS NUMERIC_PRECISION,
  CASE WHEN _typeprec(p.type) IS NULL THEN NULL ELSE 10 END AS NUMERIC_PRECISION_RADIX, _typescale(p.type) AS NUMERIC_SCALE,
  CASE WHEN _typename(p.type) LIKE '%date%' THEN 3 END AS DATETIME_PRECISION, NULL AS CHARACTER_SET_CATALOG, NULL AS CHARACTER_SET_SCHEMA,
  CASE WHEN _typelen(p.type) IS NOT NULL THEN 'UNICODE' END AS CHARACTER_SET_NAME, NULL AS COLLATION_CATALOG, NULL AS COLLATION_SCHEMA,
  CASE WHEN _typelen(p.type) IS NOT NULL THEN '{Collation}' END AS COLLATION_NAME
  FROM sysobjects o JOIN pragma_table_info(o.name, 'main') p WHERE o.xtype IN ('U','V');");
        return c;
    }

    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    static object N(object v) => v is DBNull ? null : v;
    static string S(object v) => v == null ? null : Values.Text(v);
    static long L(object v) => (long)(Values.Num(v) ?? 0);
    static DateTime D(object v) => Values.TryDate(v, out var d) ? d : throw new SqlErr(241, "Conversion failed when converting date and/or time from character string.");

    static void F(SqliteConnection c, string name, Func<object[], object> f) =>
        c.CreateFunction<object>(name, a =>
        {
            try { return f(a.Select(N).ToArray()) ?? DBNull.Value; }
            catch (SqlErr e) { throw new SqlErr(e.Num, $"#{e.Num}#{e.Message}"); }
        }, false);

    /// <summary>T-SQL built-ins that SQLite lacks, under the names the translator gives them.</summary>
    static void Functions(SqliteConnection c)
    {
        F(c, "_filesize", a => a[0] is string f && File.Exists(f) ? new FileInfo(f).Length : null);
        F(c, "_getdate", a => Values.Date(Values.Tick(DateTime.Now)));
        F(c, "_dt", a => a[0] is string && Values.TryDate(a[0], out var d) ? Values.Date(Values.Tick(d)) : a[0]);
        F(c, "_len", a => a[0] == null ? null : S(a[0]).TrimEnd(' ').Length);
        F(c, "_left", a => a[0] == null ? null : new string(S(a[0]).Take((int)Math.Max(0, L(a[1]))).ToArray()));
        F(c, "_right", a => { if (a[0] == null) return null; var s = S(a[0]); int n = (int)Math.Clamp(L(a[1]), 0, s.Length); return s[^n..]; });
        F(c, "_charindex", a =>
        {
            if (a[0] == null || a[1] == null) return null;
            int st = a.Length > 2 ? (int)Math.Max(1, L(a[2])) - 1 : 0; var s = S(a[1]);
            return st >= s.Length ? 0 : s.IndexOf(S(a[0]), st, StringComparison.OrdinalIgnoreCase) + 1;
        });
        F(c, "_str", a =>
        {
            if (a[0] == null) return null;
            int len = a.Length > 1 ? (int)L(a[1]) : 10, dec = a.Length > 2 ? (int)L(a[2]) : 0;
            var s = Math.Round(Values.Num(a[0]) ?? 0, Math.Min(dec, 16), MidpointRounding.AwayFromZero).ToString("F" + dec, Inv);
            return s.Length > len ? new string('*', len) : s.PadLeft(len);
        });
        F(c, "_space", a => new string(' ', (int)L(a[0])));
        F(c, "_replicate", a => a[0] == null ? null : string.Concat(Enumerable.Repeat(S(a[0]), (int)Math.Max(0, L(a[1])))));
        F(c, "_year", a => a[0] == null ? null : D(a[0]).Year);
        F(c, "_month", a => a[0] == null ? null : D(a[0]).Month);
        F(c, "_day", a => a[0] == null ? null : D(a[0]).Day);
        F(c, "_newid", a => Guid.NewGuid().ToString().ToUpperInvariant());
        F(c, "_isnumeric", a => a[0] != null && Values.Num(a[0]) != null ? 1 : 0);
        F(c, "_isdate", a => Values.TryDate(a[0] is string ? a[0] : null, out _) ? 1 : 0);
        F(c, "_floor", a => a[0] == null ? null : Math.Floor(Values.Num(a[0]) ?? 0));
        F(c, "_ceiling", a => a[0] == null ? null : Math.Ceiling(Values.Num(a[0]) ?? 0));
        F(c, "_power", a => a[0] == null ? null : Math.Pow(Values.Num(a[0]) ?? 0, Values.Num(a[1]) ?? 0));
        F(c, "_objname", a => a[0] == null ? null : S(a[0]).Split('.').Last().Trim('[', ']', '"'));
        F(c, "_objprop", a => a[0] == null ? null : (S(a[1]).ToLowerInvariant(), S(a[0])) switch
        {
            ("isusertable", "U") or ("istable", "U") or ("isview", "V") or ("isprocedure", "P") => 1, _ => 0
        });
        F(c, "_typename", a => Decl(a[0]).name);
        F(c, "_typelen", a => { var (n, x, _) = Decl(a[0]); return n.Contains("char") || n.Contains("text") || n.Contains("binary") ? (x is > 0 and < int.MaxValue ? x : -1) : null; });
        F(c, "_typeprec", a => Decl(a[0]).name switch { "int" => 10, "bigint" => 19, "smallint" => 5, "tinyint" => 3, "float" => 53, "money" => 19, "decimal" or "numeric" => (object)(Decl(a[0]).a ?? 18), _ => null });
        F(c, "_typescale", a => Decl(a[0]).name switch { "int" or "bigint" or "smallint" or "tinyint" => 0, "money" => 4, "decimal" or "numeric" => (object)(Decl(a[0]).b ?? 0), _ => null });
        F(c, "_convert", a => Conv(S(a[0]), a[1], (int)L(a[2])));
        F(c, "_dateadd", a => a[2] == null ? null : Values.Date(Add(S(a[0]), L(a[1]), D(a[2]))));
        F(c, "_datediff", a => a[1] == null || a[2] == null ? null : Diff(S(a[0]), D(a[1]), D(a[2])));
        F(c, "_datepart", a => a[1] == null ? null : Part(S(a[0]), D(a[1])));
        F(c, "_datename", a => a[1] == null ? null : Unit(S(a[0])) switch { "m" => D(a[1]).ToString("MMMM", Inv), "dw" => D(a[1]).DayOfWeek.ToString(), _ => Part(S(a[0]), D(a[1])).ToString(Inv) });
    }

    static (string name, int? a, int? b) Decl(object v)
    {
        var d = S(v) ?? ""; if (d == "INTEGER") d = "int";
        var col = Values.FromDecl(d);
        int p = d.IndexOf('('); string n = (p < 0 ? d : d[..p]).Trim().ToLowerInvariant();
        if (col == null) return (n, null, null);
        return (n, col.Type == SqlType.Decimal ? col.Prec : col.Len, col.Type == SqlType.Decimal ? col.Scale : null);
    }

    internal static object Conv(string type, object v, int style)
    {
        if (v == null) return null;
        var col = Values.FromDecl(type);
        switch (col?.Type)
        {
            case SqlType.DateTime: return Values.Date(v is string ? (Values.TryDate(v, out var d, style) ? d : throw new SqlErr(241, "Conversion failed when converting date and/or time from character string.")) : new DateTime(1900, 1, 1).AddDays(Values.Num(v) ?? 0));
            case SqlType.NVarChar:
                var s = S(v);
                if (style != 0 && v is string && Values.TryDate(s, out var dt))
                    s = dt.ToString(style switch { 103 => "dd/MM/yyyy", 101 => "MM/dd/yyyy", 112 => "yyyyMMdd", 108 => "HH:mm:ss", 120 => "yyyy-MM-dd HH:mm:ss", 105 => "dd-MM-yyyy", 104 => "dd.MM.yyyy", 111 => "yyyy/MM/dd", 3 => "dd/MM/yy", 1 => "MM/dd/yy", _ => "yyyy-MM-dd HH:mm:ss.fff" }, Inv);
                return col.Len > 0 && col.Len < s.Length && type.Contains('(') ? s[..col.Len] : s;
            case SqlType.Int: case SqlType.BigInt: case SqlType.SmallInt: case SqlType.TinyInt: case SqlType.Bit:
                var n = Values.Num(v) ?? throw new SqlErr(245, $"Conversion failed when converting the varchar value '{S(v)}' to data type {type}.");
                return col.Type == SqlType.Bit ? (n != 0 ? 1L : 0L) : (long)Math.Truncate(n);
            case SqlType.Float: case SqlType.Money: case SqlType.Decimal:
                var x = Values.Num(v) ?? throw new SqlErr(8114, $"Error converting data type varchar to {type}.");
                return col.Type == SqlType.Decimal ? Math.Round(x, col.Scale, MidpointRounding.AwayFromZero) : x;
            default: return v;
        }
    }

    static string Unit(string p) => p.ToLowerInvariant() switch
    {
        "yy" or "yyyy" or "year" => "y", "qq" or "q" or "quarter" => "q", "mm" or "m" or "month" => "m", "dy" or "y" or "dayofyear" => "dy",
        "dd" or "d" or "day" => "d", "wk" or "ww" or "week" => "wk", "dw" or "w" or "weekday" => "dw", "hh" or "hour" => "h",
        "mi" or "n" or "minute" => "mi", "ss" or "s" or "second" => "s", "ms" or "millisecond" => "ms", _ => throw new SqlErr(155, $"'{p}' is not a recognized datepart option.")
    };

    static DateTime Add(string p, long n, DateTime d) => Unit(p) switch
    {
        "y" => d.AddYears((int)n), "q" => d.AddMonths((int)n * 3), "m" => d.AddMonths((int)n), "wk" => d.AddDays(7 * n),
        "h" => d.AddHours(n), "mi" => d.AddMinutes(n), "s" => d.AddSeconds(n), "ms" => d.AddMilliseconds(n), _ => d.AddDays(n)
    };

    static long Diff(string p, DateTime a, DateTime b) => Unit(p) switch
    {
        "y" => b.Year - a.Year, "q" => (b.Year - a.Year) * 4 + (b.Month - 1) / 3 - (a.Month - 1) / 3, "m" => (b.Year - a.Year) * 12 + b.Month - a.Month,
        "wk" => ((b.Date - a.Date).Days + (int)a.DayOfWeek - (int)b.DayOfWeek) / 7, "h" => (long)Math.Floor((b - a.Date).TotalHours) - a.Hour,
        "mi" => (long)(Trunc(b, TimeSpan.TicksPerMinute) - Trunc(a, TimeSpan.TicksPerMinute)).TotalMinutes,
        "s" => (long)(Trunc(b, TimeSpan.TicksPerSecond) - Trunc(a, TimeSpan.TicksPerSecond)).TotalSeconds,
        "ms" => (long)(b - a).TotalMilliseconds, _ => (b.Date - a.Date).Days
    };

    static DateTime Trunc(DateTime d, long unit) => new(d.Ticks - d.Ticks % unit);

    static long Part(string p, DateTime d) => Unit(p) switch
    {
        "y" => d.Year, "q" => (d.Month - 1) / 3 + 1, "m" => d.Month, "dy" => d.DayOfYear, "wk" => (d.DayOfYear + (int)new DateTime(d.Year, 1, 1).DayOfWeek - 1) / 7 + 1,
        "dw" => (int)d.DayOfWeek + 1, "h" => d.Hour, "mi" => d.Minute, "s" => d.Second, "ms" => d.Millisecond, _ => d.Day
    };
}
