// Stand-in for Microsoft SQL Server: T-SQL tokens, statement structure, and translation to SQLite.
using System.Text;

namespace SqlServerStub;

enum TokKind { W, Q, S, N, V, O } // word, [quoted] name, 'string', number, @variable, operator

sealed record Tok(TokKind Kind, string S)
{
    public bool Is(params string[] w) => Kind == TokKind.W && w.Any(x => S.Equals(x, StringComparison.OrdinalIgnoreCase));
    public bool Op(string o) => Kind == TokKind.O && S == o;
    public bool Name => Kind is TokKind.W or TokKind.Q;
    public string Up => S.ToUpperInvariant();
    public override string ToString() => Kind switch
    {
        TokKind.Q => "\"" + S.Replace("\"", "\"\"") + "\"",
        TokKind.W when S.Contains('#') => "\"" + S + "\"",
        TokKind.S => "'" + S.Replace("'", "''") + "'",
        _ => S
    };
}

sealed class Stmt { public List<Tok> T, Cond; public Stmt Then, Else; public List<Stmt> Block; public bool Loop; }

static class Lex
{
    static bool IdChar(char c) => char.IsLetterOrDigit(c) || c is '_' or '#' or '$';

    public static List<Tok> Run(string s)
    {
        var r = new List<Tok>(); int i = 0, n = s.Length;
        while (i < n)
        {
            char c = s[i];
            if (char.IsWhiteSpace(c)) { i++; continue; }
            if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; continue; }
            if (c == '/' && i + 1 < n && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2, StringComparison.Ordinal); i = e < 0 ? n : e + 2; continue; }
            if (c is 'N' or 'n' && i + 1 < n && s[i + 1] == '\'') { i++; c = '\''; }
            if (c is '\'' or '[' or '"')
            {
                char close = c == '[' ? ']' : c; var sb = new StringBuilder(); i++;
                while (i < n)
                {
                    if (s[i] == close) { if (i + 1 < n && s[i + 1] == close) { sb.Append(close); i += 2; continue; } i++; break; }
                    sb.Append(s[i++]);
                }
                r.Add(new Tok(c == '\'' ? TokKind.S : TokKind.Q, sb.ToString())); continue;
            }
            int j = i + 1;
            if (c == '0' && j < n && s[j] is 'x' or 'X')
            {
                j++; while (j < n && Uri.IsHexDigit(s[j])) j++;
                var hex = s.Substring(i + 2, j - i - 2); r.Add(new Tok(TokKind.N, "X'" + (hex.Length % 2 == 1 ? "0" : "") + hex + "'")); i = j; continue;
            }
            if (char.IsDigit(c) || (c == '.' && j < n && char.IsDigit(s[j])))
            {
                while (j < n && (char.IsDigit(s[j]) || s[j] == '.' || ((s[j] is 'e' or 'E') && j + 1 < n && (char.IsDigit(s[j + 1]) || s[j + 1] is '-' or '+')) || (s[j] is '-' or '+' && s[j - 1] is 'e' or 'E'))) j++;
                r.Add(new Tok(TokKind.N, s[i..j])); i = j; continue;
            }
            if (c == '@') { while (j < n && (IdChar(s[j]) || s[j] == '@')) j++; r.Add(new Tok(TokKind.V, s[i..j])); i = j; continue; }
            if (IdChar(c)) { while (j < n && IdChar(s[j])) j++; r.Add(new Tok(TokKind.W, s[i..j])); i = j; continue; }
            var two = i + 1 < n ? s.Substring(i, 2) : "";
            if (two is "<=" or ">=" or "<>" or "!=" or "!<" or "!>" or "+=" or "-=" or "*=" or "/=" or "||") { r.Add(new Tok(TokKind.O, two)); i += 2; continue; }
            r.Add(new Tok(TokKind.O, c.ToString())); i++;
        }
        return r;
    }
}

/// <summary>Splits a batch into statements (T-SQL needs no semicolons) and IF/WHILE/BEGIN...END blocks.</summary>
static class Parse
{
    static readonly HashSet<string> Starts = new(StringComparer.OrdinalIgnoreCase)
    {
        "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER", "EXEC", "EXECUTE", "USE", "SET", "IF", "DECLARE",
        "BEGIN", "COMMIT", "ROLLBACK", "PRINT", "TRUNCATE", "RETURN", "WHILE", "END", "ELSE", "GO", "SAVE", "RAISERROR"
    };

    public static int Match(List<Tok> t, int open)
    {
        for (int d = 0, i = open; i < t.Count; i++)
            if (t[i].Op("(")) d++; else if (t[i].Op(")") && --d == 0) return i;
        return t.Count - 1;
    }

    /// <summary>Ranges of the comma-separated items between a and b at depth 0.</summary>
    public static List<(int a, int b)> Split(List<Tok> t, int a, int b)
    {
        var r = new List<(int, int)>(); int d = 0, s = a;
        for (int i = a; i < b; i++)
        {
            if (t[i].Op("(")) d++; else if (t[i].Op(")")) d--;
            else if (d == 0 && t[i].Op(",")) { r.Add((s, i)); s = i + 1; }
        }
        if (b > s) r.Add((s, b));
        return r;
    }

    static bool Skip(List<Tok> t, ref int i)
    {
        if (i < t.Count && (t[i].Op(";") || t[i].Is("GO"))) { i++; return true; }
        return false;
    }

    public static List<Stmt> Batch(List<Tok> t)
    {
        int i = 0; var r = new List<Stmt>();
        while (i < t.Count) { if (!Skip(t, ref i)) r.Add(One(t, ref i)); }
        return r;
    }

    static Stmt One(List<Tok> t, ref int i)
    {
        var f = t[i];
        if (f.Is("IF", "WHILE"))
        {
            int s = ++i; i = End(t, i, "IF");
            var st = new Stmt { Cond = t[s..i], Loop = f.Is("WHILE") };
            while (Skip(t, ref i)) { }
            if (i >= t.Count) throw new SqlErr(102, "Incorrect syntax near the end of the batch.");
            st.Then = One(t, ref i);
            int k = i; while (k < t.Count && t[k].Op(";")) k++;
            if (k < t.Count && t[k].Is("ELSE")) { i = k + 1; st.Else = One(t, ref i); }
            return st;
        }
        if (f.Is("BEGIN") && !(i + 1 < t.Count && t[i + 1].Is("TRAN", "TRANSACTION", "DISTRIBUTED")))
        {
            i++; var b = new List<Stmt>();
            while (i < t.Count && !t[i].Is("END")) { if (!Skip(t, ref i)) b.Add(One(t, ref i)); }
            i++; return new Stmt { Block = b };
        }
        int st0 = i;
        if (f.Is("CREATE", "ALTER") && t.Skip(i + 1).Take(3).Any(x => x.Is("PROC", "PROCEDURE", "FUNCTION", "TRIGGER")))
        {
            while (i < t.Count && !t[i].Is("GO")) i++;
            return new Stmt { T = t[st0..i] };
        }
        i = End(t, i + 1, f.Up);
        return new Stmt { T = t[st0..i] };
    }

    static int End(List<Tok> t, int i, string first)
    {
        int d = 0, cases = 0, start = i; bool rows = false; // rows: the INSERT's VALUES, SELECT or EXEC has begun
        for (; i < t.Count; i++)
        {
            var x = t[i];
            if (x.Op("(")) d++;
            else if (x.Op(")")) d--;
            else if (d == 0)
            {
                if (x.Op(";")) return i;
                if (x.Is("CASE")) cases++;
                else if (x.Is("END") && cases > 0) cases--;
                else if (x.Is("ELSE") && cases > 0) { }
                else if (x.Kind == TokKind.W && Starts.Contains(x.S) && !Continues(first, t, i, start, rows)) return i;
                rows |= x.Is("VALUES", "SELECT", "EXEC", "EXECUTE");
            }
        }
        return i;
    }

    static bool Continues(string first, List<Tok> t, int i, int start, bool rows)
    {
        var p = t[i - 1];
        return t[i].Up switch
        {
            "SELECT" => (first is "INSERT" or "WITH" && !rows) || p.Is("UNION", "ALL", "EXCEPT", "INTERSECT", "AS"),
            "SET" => (first == "UPDATE" && !t.Skip(start).Take(i - start).Any(x => x.Is("SET"))) || first == "ALTER" || p.Is("DELETE", "UPDATE"),
            "EXEC" or "EXECUTE" => first == "INSERT" && !rows,
            "DELETE" or "UPDATE" => p.Is("ON"),
            "DROP" => first == "ALTER",
            "ROLLBACK" => p.Is("WITH"),
            _ => false
        };
    }
}

/// <summary>Renders T-SQL tokens as SQLite SQL.</summary>
sealed class SqliteWriter
{
    static readonly Dictionary<string, string> Ren = new(StringComparer.OrdinalIgnoreCase)
    {
        ["ISNULL"] = "ifnull", ["SUBSTRING"] = "substr", ["LEN"] = "_len", ["LEFT"] = "_left", ["RIGHT"] = "_right",
        ["CHARINDEX"] = "_charindex", ["STR"] = "_str", ["SPACE"] = "_space", ["REPLICATE"] = "_replicate", ["YEAR"] = "_year",
        ["MONTH"] = "_month", ["DAY"] = "_day", ["NEWID"] = "_newid", ["ISNUMERIC"] = "_isnumeric", ["ISDATE"] = "_isdate",
        ["FLOOR"] = "_floor", ["CEILING"] = "_ceiling", ["POWER"] = "_power", ["SCOPE_IDENTITY"] = "last_insert_rowid",
        ["DATALENGTH"] = "length", ["ASCII"] = "unicode", ["UNICODE"] = "unicode", ["NCHAR"] = "char", ["CHAR"] = "char", ["COALESCE"] = "coalesce"
    };
    static readonly HashSet<string> StrFuncs = new(StringComparer.OrdinalIgnoreCase)
    { "LEFT", "RIGHT", "SUBSTRING", "STR", "LTRIM", "RTRIM", "UPPER", "LOWER", "REPLACE", "SPACE", "REPLICATE", "NCHAR", "CHAR", "DB_NAME", "SUSER_SNAME" };
    static readonly HashSet<string> Hints = new(StringComparer.OrdinalIgnoreCase)
    { "NOLOCK", "READUNCOMMITTED", "UPDLOCK", "ROWLOCK", "HOLDLOCK", "TABLOCK", "TABLOCKX", "READPAST", "XLOCK", "PAGLOCK", "NOWAIT", "INDEX", "READCOMMITTED", "SERIALIZABLE", "REPEATABLEREAD" };
    public static readonly HashSet<string> SysViews = new(StringComparer.OrdinalIgnoreCase)
    { "sysdatabases", "syslogins", "sysobjects", "sysxlogins" };

    readonly List<Tok> t; readonly Session s; readonly StringBuilder o = new();
    readonly HashSet<int> concat = new();
    Dictionary<string, string> bind; // an inline function's parameters: the SQL of their arguments
    public readonly HashSet<string> Vars = new(StringComparer.OrdinalIgnoreCase);

    SqliteWriter(List<Tok> t, Session s) { this.t = t; this.s = s; }

    public static string Run(List<Tok> t, Session s, out HashSet<string> vars, int a = 0, int b = -1)
    {
        var tr = new SqliteWriter(t, s); tr.R(a, b < 0 ? t.Count : b); vars = tr.Vars; return tr.o.ToString();
    }

    void E(string x) { if (o.Length > 0 && x != "," && x != ")" && o[^1] != '(') o.Append(' '); o.Append(x); }
    static string Lit(object v) => v == null ? "NULL" : v is string x ? "'" + x.Replace("'", "''") + "'" : Values.Text(v);

    void R(int a, int b)
    {
        var limits = new Stack<(int d, string n)>(); int d = 0;
        for (int i = a; i < b; i++)
        {
            var x = t[i];
            if (x.Op("(") && i + 2 < b && t[i + 1].Name && Hints.Contains(t[i + 1].S) && t[i + 2].Op(")")) { i += 2; continue; }
            if (x.Is("WITH") && i + 2 < b && t[i + 1].Op("(") && Hints.Contains(t[i + 2].S)) { i = Parse.Match(t, i + 1); continue; }
            if (x.Op("(")) { d++; E("("); continue; }
            if (x.Op(")"))
            {
                while (limits.Count > 0 && limits.Peek().d == d) E("LIMIT " + limits.Pop().n);
                d--; E(")"); continue;
            }
            if (x.Is("TOP") && i > a && t[i - 1].Is("SELECT", "DISTINCT", "ALL"))
            {
                string n;
                if (t[i + 1].Op("(")) { int c = Parse.Match(t, i + 1); n = Run(t, s, out var v, i + 2, c); Vars.UnionWith(v); i = c; }
                else n = t[++i].S;
                if (i + 1 < b && t[i + 1].Is("PERCENT")) i++;
                else limits.Push((d, n));
                continue;
            }
            if (x.Is("MAX") && i >= 2 && t[i - 1].Op("(") && t[i - 2].Is("varchar", "nvarchar", "varbinary")) { E("2147483647"); continue; }
            if (x.Is("CURRENT_TIMESTAMP")) { E("_getdate()"); continue; }
            if (x.Is("SYSTEM_USER", "CURRENT_USER", "SESSION_USER")) { E(Lit(s.LoginName)); continue; }
            if (x.Name) { i = Name(i, b); continue; }
            if (x.Kind == TokKind.V) { Var(x.S); continue; }
            if (x.Op("+") && StrAt(i - 1, true) || x.Op("+") && StrAt(i + 1, false)) { concat.Add(i); E("||"); continue; }
            if (x.Kind == TokKind.S && DateLit(i)) { E("_dt(" + x + ")"); continue; }
            E(x.ToString());
        }
        while (limits.Count > 0) E("LIMIT " + limits.Pop().n);
    }


    void Var(string v)
    {
        if (bind != null && bind.TryGetValue(v, out var arg)) { E(arg); return; }
        if (!v.StartsWith("@@")) { Vars.Add(v.ToLowerInvariant()); E(v.ToLowerInvariant()); return; }
        E(v.ToUpperInvariant() switch
        {
            "@@IDENTITY" => "last_insert_rowid()",
            "@@ROWCOUNT" => s.RowCount.ToString(),
            "@@ERROR" or "@@FETCH_STATUS" => "0",
            "@@TRANCOUNT" => s.TranCount.ToString(),
            "@@SPID" => s.Spid.ToString(),
            "@@VERSION" => Lit("Microsoft SQL Server 9.00.5000 (SQLite stand-in)"),
            "@@SERVERNAME" or "@@SERVICENAME" => Lit(Environment.MachineName),
            _ => throw new SqlErr(137, $"Must declare the scalar variable \"{v}\".")
        });
    }

    bool TablePos(int i) => i > 0 && t[i - 1].Is("FROM", "JOIN", "INTO", "UPDATE", "TABLE", "VIEW", "EXEC", "EXECUTE", "REFERENCES", "PROCEDURE", "PROC");

    int Name(int i, int b)
    {
        var parts = new List<Tok> { t[i] }; int j = i + 1;
        while (j + 1 < b && t[j].Op("."))
        {
            if (t[j + 1].Name) { parts.Add(t[j + 1]); j += 2; }
            else if (t[j + 1].Op(".") && j + 2 < b && t[j + 2].Name) { parts.Add(new Tok(TokKind.W, "dbo")); j++; }
            else break;
        }
        if (i > 0 && t[i - 1].Is("FROM", "JOIN", "APPLY") && j < b && t[j].Op("(") && s.Function(parts[^1].S) is { } f) return Inline(parts[^1].S, f, j);
        if (parts.Count == 1 && j < b && t[j].Op("(") && parts[0].Kind == TokKind.W) return Func(parts[0].S, j);
        if (parts.Count > 3) parts.RemoveRange(0, parts.Count - 3);
        string Q(Tok x) => x.ToString();
        var last = parts[^1];
        if (parts.Count == 3)
        {
            var (db, sch) = (parts[0].S, parts[1].S);
            if (parts[0].Is("dbo")) E(Q(parts[1]) + "." + Q(last));
            else if (parts[1].Is("sys") && parts[0].Is("master")) E(Q(new Tok(TokKind.Q, "sys_" + last.S)));
            else if (s.IsCurrent(db) || parts[0].Is("tempdb") || (parts[0].Is("master") && SysViews.Contains(last.S))) E(Q(last));
            else { s.Attach(db); E(Q(new Tok(TokKind.Q, db)) + "." + Q(last)); }
        }
        else if (parts.Count == 2)
        {
            if (parts[0].Is("dbo")) E(Q(last));
            else if (parts[0].Is("sys")) E(Q(new Tok(TokKind.Q, "sys_" + last.S)));
            else if (parts[0].Is("INFORMATION_SCHEMA")) E(Q(new Tok(TokKind.Q, "INFORMATION_SCHEMA_" + last.S)));
            else if (TablePos(i) && !s.IsAttached(parts[0].S)) E(Q(last));
            else E(Q(parts[0]) + "." + Q(last));
        }
        else E(Q(last));
        if (parts.Count > 1 && j < b && t[j].Op("(")) return Func(last.S, j, true);
        return j - 1;
    }

    /// <summary>A function call at name + "(" (open): maps T-SQL built-ins to SQLite or to the stand-in's functions.</summary>
    int Func(string name, int open, bool nameDone = false)
    {
        int close = Parse.Match(t, open);
        var args = Parse.Split(t, open + 1, close);
        void Arg(int k) { var (a, b) = args[k]; R(a, b); }
        void Args(string fn, int from = 0)
        {
            E(fn + "(");
            for (int k = from; k < args.Count; k++) { if (k > from) E(","); Arg(k); }
            E(")");
        }
        string Raw(int k) => string.Concat(t.Skip(args[k].a).Take(args[k].b - args[k].a).Select(x => x.S));
        if (nameDone) { E("("); for (int k = 0; k < args.Count; k++) { if (k > 0) E(","); Arg(k); } E(")"); return close; }
        switch (name.ToUpperInvariant())
        {
            case "GETDATE": case "SYSDATETIME": E("_getdate()"); break;
            case "GETUTCDATE": E("strftime('%Y-%m-%d %H:%M:%f','now')"); break;
            case "CONVERT":
                E("_convert(" + Lit(Raw(0)) + ","); Arg(1); E(","); if (args.Count > 2) Arg(2); else E("0"); E(")"); break;
            case "DATEADD": case "DATEDIFF": case "DATEPART": case "DATENAME":
                E("_" + name.ToLowerInvariant() + "(" + Lit(Raw(0))); for (int k = 1; k < args.Count; k++) { E(","); Arg(k); } E(")"); break;
            case "OBJECT_ID": E("(SELECT id FROM sysobjects WHERE name = _objname("); Arg(0); E("))"); break;
            case "OBJECTPROPERTY": E("_objprop((SELECT xtype FROM sysobjects WHERE id ="); Arg(0); E("),"); Arg(1); E(")"); break;
            case "DB_ID":
                if (args.Count == 0) E("(SELECT dbid FROM sysdatabases WHERE name = " + Lit(s.Db) + ")");
                else { E("(SELECT dbid FROM sysdatabases WHERE name ="); Arg(0); E(")"); }
                break;
            case "DB_NAME":
                if (args.Count == 0) E(Lit(s.Db)); else { E("(SELECT name FROM sysdatabases WHERE dbid ="); Arg(0); E(")"); }
                break;
            case "IDENT_CURRENT": E("(SELECT seq FROM sqlite_sequence WHERE name = _objname("); Arg(0); E("))"); break;
            case "SUSER_SNAME": case "SUSER_NAME": case "USER_NAME": case "ORIGINAL_LOGIN": E(Lit(s.LoginName)); break;
            default:
                if (Ren.TryGetValue(name, out var fn)) Args(fn);
                else { E(new Tok(TokKind.W, name).ToString() + "("); for (int k = 0; k < args.Count; k++) { if (k > 0) E(","); Arg(k); } E(")"); }
                break;
        }
        return close;
    }

    /// <summary>An inline table-valued function in FROM: its SELECT as a subquery, its parameters bound to the call's arguments.</summary>
    int Inline(string name, (List<string> ps, List<Tok> body) f, int open)
    {
        int close = Parse.Match(t, open);
        var args = Parse.Split(t, open + 1, close).Where(r => r.b > r.a).ToList();
        if (args.Count != f.ps.Count) throw new SqlErr(args.Count < f.ps.Count ? 313 : 8144, $"An {(args.Count < f.ps.Count ? "insufficient" : "excessive")} number of arguments were supplied for the procedure or function {name}.");
        var tr = new SqliteWriter(f.body, s) { bind = new(StringComparer.OrdinalIgnoreCase) };
        for (int k = 0; k < args.Count; k++) { tr.bind[f.ps[k]] = "(" + Run(t, s, out var v, args[k].a, args[k].b) + ")"; Vars.UnionWith(v); }
        tr.R(0, f.body.Count); Vars.UnionWith(tr.Vars);
        E("(" + tr.o + ")"); return close;
    }

    /// <summary>Whether the string literal at i is compared with a datetime column, so SQL Server reads it as a datetime.</summary>
    bool DateLit(int i)
    {
        bool Cmp(int k) => k >= 0 && k < t.Count && t[k].Kind == TokKind.O && t[k].S is "=" or "<" or ">" or "<=" or ">=" or "<>" or "!=";
        int n = -1;
        if (i >= 2 && (Cmp(i - 1) || t[i - 1].Is("BETWEEN"))) n = i - 2;
        else if (i >= 4 && t[i - 1].Is("AND") && t[i - 3].Is("BETWEEN")) n = i - 4;
        else if (Cmp(i + 1) && i + 2 < t.Count) { n = i + 2; while (n + 2 < t.Count && t[n + 1].Op(".") && t[n + 2].Name) n += 2; }
        return n >= 0 && t[n].Name && s.IsDateColumn(t[n].S);
    }

    /// <summary>Whether the operand of "+" at k is a string, so "+" is concatenation.</summary>
    bool StrAt(int k, bool left)
    {
        if (k < 0 || k >= t.Count) return false;
        var x = t[k];
        if (x.Kind == TokKind.S) return true;
        if (x.Kind == TokKind.V) return s.VarIsString(x.S);
        int fn = -1, open = -1;
        if (left && x.Op(")")) { open = Open(k); fn = open - 1; }
        else if (!left && x.Name && k + 1 < t.Count && t[k + 1].Op("(")) { fn = k; open = k + 1; }
        if (fn >= 0 && open >= 0)
        {
            if (fn < 0 || !t[fn].Name) return left && open > 0 && PrevConcat(open);
            var f = t[fn];
            if (StrFuncs.Contains(f.S)) return true;
            int close = Parse.Match(t, open);
            if (f.Is("CONVERT")) return t[open + 1].Is("char", "varchar", "nchar", "nvarchar", "text", "ntext");
            if (f.Is("CAST")) return t[close - 1].Is("char", "varchar", "nchar", "nvarchar") || (t[close - 1].Op(")") && t[Open(close - 1) - 1].Is("char", "varchar", "nchar", "nvarchar"));
            if (f.Is("ISNULL", "COALESCE")) return Parse.Split(t, open + 1, close).Any(r => r.b - r.a == 1 && StrAt(r.a, false));
            return left && PrevConcat(fn);
        }
        if (x.Name)
        {
            if (!left) { while (k + 2 < t.Count && t[k + 1].Op(".") && t[k + 2].Name) k += 2; x = t[k]; }
            if (s.IsTextColumn(x.S)) return true;
            if (left) { while (k >= 2 && t[k - 1].Op(".") && t[k - 2].Name) k -= 2; return PrevConcat(k); }
        }
        return false;
    }

    int Open(int close)
    {
        for (int d = 0, i = close; i >= 0; i--)
            if (t[i].Op(")")) d++; else if (t[i].Op("(") && --d == 0) return i;
        return 0;
    }

    bool PrevConcat(int k) => k > 0 && concat.Contains(k - 1);
}

sealed class SqlErr : Exception
{
    public readonly int Num, Cls;
    public SqlErr(int num, string msg, int cls = 16) : base(msg) { Num = num; Cls = cls; }
}
