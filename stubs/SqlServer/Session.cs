// Stand-in for Microsoft SQL Server: one client's session, running its T-SQL on SQLite.
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServerStub;

sealed class Session
{
    const string ProcTable = "CREATE TABLE IF NOT EXISTS sysprocs(name nvarchar(128) PRIMARY KEY COLLATE NOCASE, def ntext, crdate datetime)";
    static readonly StringComparer IC = StringComparer.OrdinalIgnoreCase;
    readonly Server srv;
    public readonly int Spid;
    public string LoginName = "", Db = "master";
    string loginDb = "master";
    SqliteConnection c;
    TokenWriter w;
    Dictionary<string, object> vars = new(IC);
    Dictionary<string, string> types = new(IC);
    bool noCount, fmtOnly, browse, returned, resetAck;
    int tran, procDepth, retStatus; long txId;
    byte[] txDesc = new byte[8];
    public long RowCount;
    public int TranCount => tran;
    readonly HashSet<string> attached = new(IC);
    HashSet<string> textCols, dateCols; long textVer = -1;

    public Session(Server s) { srv = s; Spid = s.NextSpid(); }
    public void Close() => c?.Dispose();
    static string VN(string n) => n.ToLowerInvariant();

    // ---- login, requests, errors

    public bool Login(string user, string pwd, string db, bool integrated, TokenWriter tw, string file = "")
    {
        w = tw;
        try
        {
            string def = "master";
            if (user != "")
            {
                using var m = Server.Raw(srv.Master); using var cmd = m.CreateCommand();
                cmd.CommandText = "SELECT name, password, dbname FROM sysxlogins WHERE name = @0"; cmd.Parameters.AddWithValue("@0", user);
                using var r = cmd.ExecuteReader();
                if (!r.Read() || r.IsDBNull(1) || r.GetString(1) != Server.Hash(pwd)) throw new SqlErr(18456, $"Login failed for user '{user}'.", 14);
                LoginName = r.GetString(0); def = r.IsDBNull(2) ? def : r.GetString(2);
            }
            else LoginName = Environment.MachineName + "\\" + Environment.UserName;
            // AttachDbFilename: the file is attached as the database named (else as its path) unless that name is taken.
            if (file != "" && srv.DbFile(db = db != "" ? db : file) == null) AttachDb(db, file);
            var target = db != "" ? db : def;
            if (srv.DbFile(target) == null) throw new SqlErr(4060, $"Cannot open database \"{target}\" requested by the login. The login failed.", 11);
            Use(target); loginDb = Db;
            w.EnvChange(2, "us_english", "");
            w.EnvChangeBytes(7, new byte[] { 0x09, 0x04, 0xD0, 0x00, 0x34 }, Array.Empty<byte>());
            return true;
        }
        catch (Exception e) { var x = Map(e); w.Message(true, x.Num, x.Cls, x.Message); return false; }
    }

    public void Reset(bool full)
    {
        vars = new(IC); types = new(IC); noCount = fmtOnly = browse = false; resetAck = true;
        if (full && tran > 0) { tran = 0; try { Server.Exec(c, "ROLLBACK"); } catch (SqliteException) { } }
        if (!IsCurrent(loginDb) && srv.DbFile(loginDb) != null) { var keep = w; w = new TokenWriter(); Use(loginDb); w = keep; }
    }

    public byte[] Request(byte type, byte[] msg)
    {
        w = new TokenWriter(); var r = new Reader(msg); r.SkipHeaders();
        if (resetAck) { w.EnvChangeBytes(18, Array.Empty<byte>(), Array.Empty<byte>()); resetAck = false; }
        try
        {
            switch (type)
            {
                case 1: vars = new(IC); types = new(IC); Batch(Encoding.Unicode.GetString(msg, r.P, msg.Length - r.P)); break;
                case 3: Rpc(r); break;
                case 14: Tm(r); break;
                default: throw new SqlErr(0, $"Request type {type} is not supported by the stand-in.");
            }
        }
        catch (Exception e)
        {
            if (Environment.GetEnvironmentVariable("SQLSTUB_LOG") != null) Console.WriteLine(e);
            var x = Map(e); procDepth = 0; returned = false;
            w.Message(true, x.Num, x.Cls, x.Message); w.Done(0xFD, 0x02, 0, 0);
        }
        return w.Finish(type == 3 ? 0xFE : 0xFD);
    }

    static SqlErr Map(Exception e)
    {
        if (e is SqlErr s) return s;
        var m = e.Message;
        var q = Regex.Match(m, @"^SQLite Error \d+: '(.*)'\.?$", RegexOptions.Singleline);
        if (q.Success) m = q.Groups[1].Value;
        (string re, Func<Match, SqlErr> f)[] map =
        {
            (@"^no such table: (?:\w+\.)?(.+)$", g => new SqlErr(208, $"Invalid object name '{g.Groups[1]}'.")),
            (@"^no such column: (.+)$", g => new SqlErr(207, $"Invalid column name '{g.Groups[1]}'.")),
            (@"^near ""(.*)"": syntax error$", g => new SqlErr(102, $"Incorrect syntax near '{g.Groups[1]}'.")),
            (@"^incomplete input$", g => new SqlErr(102, "Incorrect syntax near the end of the statement.")),
            (@"^UNIQUE constraint failed: (\w+)\.", g => new SqlErr(2627, $"Violation of PRIMARY KEY constraint 'PK_{g.Groups[1]}'. Cannot insert duplicate key in object 'dbo.{g.Groups[1]}'.", 14)),
            (@"^NOT NULL constraint failed: (\w+)\.(.+)$", g => new SqlErr(515, $"Cannot insert the value NULL into column '{g.Groups[2]}', table '{g.Groups[1]}'; column does not allow nulls. INSERT fails.")),
            (@"^(?:table|view|index) ""?(.+?)""? already exists$", g => new SqlErr(2714, $"There is already an object named '{g.Groups[1]}' in the database.")),
            (@"^no such function: (.+)$", g => new SqlErr(195, $"'{g.Groups[1]}' is not a recognized built-in function name.")),
            (@"FOREIGN KEY constraint failed", g => new SqlErr(547, "The statement conflicted with a FOREIGN KEY constraint.")),
            (@"^Must add values for the following parameters: (@[^,. ]+)", g => new SqlErr(137, $"Must declare the scalar variable \"{g.Groups[1]}\".", 15)),
        };
        var num = Regex.Match(m, @"^#(\d+)#(.*)$", RegexOptions.Singleline);
        if (num.Success) return new SqlErr(int.Parse(num.Groups[1].Value), num.Groups[2].Value);
        foreach (var (re, f) in map) { var g = Regex.Match(m, re); if (g.Success) return f(g); }
        return new SqlErr(50000, m);
    }

    // ---- statements

    void Batch(string text)
    {
        if (Environment.GetEnvironmentVariable("SQLSTUB_LOG") != null) Console.WriteLine($"[{Spid}] {text}");
        Run(Parse.Batch(Lex.Run(text)));
    }

    void Run(List<Stmt> list) { foreach (var s in list) { if (returned) return; Exec(s); } }

    void Exec(Stmt st)
    {
        if (st.Block != null) { Run(st.Block); return; }
        if (st.Cond != null)
        {
            if (st.Loop) { for (int n = 0; !returned && Truth(st.Cond); n++) { if (n > 1000000) throw new SqlErr(50000, "Loop limit reached."); Exec(st.Then); } }
            else if (Truth(st.Cond)) Exec(st.Then);
            else if (st.Else != null) Exec(st.Else);
            return;
        }
        var t = st.T;
        switch (t[0].Up)
        {
            case "SELECT": case "WITH": Select(t); break;
            case "INSERT": case "UPDATE": case "DELETE": Dml(t); break;
            case "USE": if (tran > 0) throw new SqlErr(226, "USE is not allowed within a transaction by the stand-in."); Use(t[1].S); break;
            case "SET": Set(t); break;
            case "DECLARE": Declare(t); break;
            case "PRINT": w.Message(false, 0, 0, Values.Text(Eval(t, 1, t.Count)) ?? ""); break;
            case "EXEC": case "EXECUTE": ExecStmt(t); break;
            case "CREATE": Create(t); break;
            case "ALTER": Alter(t); break;
            case "DROP": Drop(t); break;
            case "BACKUP": Backup(t); break;
            case "TRUNCATE":
                var tb = T(t, out _, 2, t.Count);
                Server.Exec(c, "DELETE FROM " + tb); try { Server.Exec(c, "DELETE FROM sqlite_sequence WHERE name = @0", t[^1].S); } catch (SqliteException) { }
                break;
            case "BEGIN": Begin(); break;
            case "COMMIT": Commit(); break;
            case "ROLLBACK": Rollback(t.Count > 2 ? t[2].S : t.Count == 2 && !t[1].Is("TRAN", "TRANSACTION", "WORK") ? t[1].S : null); break;
            case "SAVE": if (tran == 0) throw new SqlErr(628, "Cannot issue SAVE TRANSACTION when there is no active transaction."); Server.Exec(c, $"SAVEPOINT \"{t[^1].S}\""); break;
            case "RETURN": retStatus = t.Count > 1 ? (int)(Values.Num(Eval(t, 1, t.Count)) ?? 0) : 0; returned = true; break;
            case "RAISERROR":
                var a = Parse.Split(t, 2, Parse.Match(t, 1));
                int sev = (int)(Values.Num(Eval(t, a[1].a, a[1].b)) ?? 16);
                var msg = Values.Text(Eval(t, a[0].a, a[0].b));
                foreach (var (x, y) in a.Skip(3)) msg = new Regex("%[sdi]").Replace(msg, Values.Text(Eval(t, x, y)) ?? "(null)", 1);
                w.Message(sev > 10, 50000, sev, msg);
                break;
            default: throw new SqlErr(102, $"Incorrect syntax near '{t[0].S}'.");
        }
    }

    string T(List<Tok> t, out HashSet<string> used, int a = 0, int b = -1) => SqliteWriter.Run(t, this, out used, a, b);

    SqliteCommand Cmd(string sql, IEnumerable<string> used)
    {
        var cmd = c.CreateCommand(); cmd.CommandText = sql;
        foreach (var v in used)
        {
            if (!vars.TryGetValue(v, out var x)) throw new SqlErr(137, $"Must declare the scalar variable \"{v}\".", 15);
            cmd.Parameters.AddWithValue(v, x ?? DBNull.Value);
        }
        return cmd;
    }

    object Eval(List<Tok> t, int a, int b)
    {
        using var cmd = Cmd("SELECT " + T(t, out var u, a, b), u);
        var v = cmd.ExecuteScalar(); return v is DBNull ? null : v;
    }

    bool Truth(List<Tok> cond)
    {
        using var cmd = Cmd("SELECT CASE WHEN " + T(cond, out var u) + " THEN 1 ELSE 0 END", u);
        return cmd.ExecuteScalar() is 1L;
    }

    int NonQuery(List<Tok> t) { using var cmd = Cmd(T(t, out var u), u); return cmd.ExecuteNonQuery(); }

    void Done(int curCmd, long count) => w.Done(procDepth > 0 ? 0xFF : 0xFD, noCount ? 0 : 0x10, curCmd, count);

    static int At(List<Tok> t, int from, Func<Tok, bool> p, Func<Tok, bool> stop = null)
    {
        for (int d = 0, i = from; i < t.Count; i++)
        {
            if (t[i].Op("(")) d++; else if (t[i].Op(")")) d--;
            else if (d == 0 && p(t[i])) return i;
            else if (d == 0 && stop != null && stop(t[i])) return -1;
        }
        return -1;
    }

    void Select(List<Tok> t)
    {
        int from = At(t, 1, x => x.Is("FROM", "WHERE", "GROUP", "ORDER", "UNION"));
        if (t.Count > 2 && t[1].Kind == TokKind.V && t[2].Op("="))
        {
            var items = Parse.Split(t, 1, from < 0 ? t.Count : from); var names = new List<string>();
            var q = new List<Tok> { t[0] };
            foreach (var (a, b) in items) { names.Add(VN(t[a].S)); if (q.Count > 1) q.Add(new Tok(TokKind.O, ",")); q.AddRange(t.Skip(a + 2).Take(b - a - 2)); }
            if (from > 0) q.AddRange(t.Skip(from));
            using var cmd = Cmd(T(q, out var u), u); using var r = cmd.ExecuteReader();
            while (r.Read()) for (int i = 0; i < names.Count; i++) vars[names[i]] = r.IsDBNull(i) ? null : r.GetValue(i);
            return;
        }
        int into = At(t, 1, x => x.Is("INTO"), x => x.Is("FROM"));
        if (into > 0)
        {
            var name = t[into + 1]; var q = t.Take(into).Concat(t.Skip(into + 2)).ToList();
            var sql = $"CREATE {(name.S.StartsWith('#') ? "TEMP " : "")}TABLE {new Tok(TokKind.Q, name.S)} AS {T(q, out var u)}";
            using var cmd = Cmd(sql, u); cmd.ExecuteNonQuery();
            RowCount = Convert.ToInt64(Server.Scalar(c, $"SELECT count(*) FROM {new Tok(TokKind.Q, name.S)}")); Done(0xC1, RowCount);
            return;
        }
        var s = T(Names(t), out var used);
        Query(s, used);
    }

    /// <summary>The outer select list as SQL Server names it: "alias = expr" and unnamed expressions ("").</summary>
    static List<Tok> Names(List<Tok> t)
    {
        int s = 1; if (t.Count > s && t[s].Is("DISTINCT", "ALL")) s++;
        if (t.Count > s + 1 && t[s].Is("TOP")) { s = t[s + 1].Op("(") ? Parse.Match(t, s + 1) + 1 : s + 2; if (s < t.Count && t[s].Is("PERCENT")) s++; }
        if (!t[0].Is("SELECT") || s >= t.Count) return t;
        int e = At(t, s, x => x.Is("FROM", "INTO", "WHERE", "GROUP", "ORDER", "UNION", "HAVING")); if (e < 0) e = t.Count;
        var r = t.Take(s).ToList();
        foreach (var (a, b) in Parse.Split(t, s, e))
        {
            if (r.Count > s) r.Add(new Tok(TokKind.O, ","));
            var it = t.Skip(a).Take(b - a).ToList();
            if (it.Count > 2 && it[0].Name && it[1].Op("=")) { r.AddRange(it.Skip(2)); r.Add(new Tok(TokKind.W, "AS")); r.Add(it[0]); continue; }
            r.AddRange(it);
            if (it.Count > 2 && it[0].Op("(") && Parse.Match(it, 0) == it.Count - 1 && it.Skip(1).SkipLast(1).All(x => x.Name || x.Op(".")))
            { r.Add(new Tok(TokKind.W, "AS")); r.Add(it[^2]); continue; } // (col) keeps the column's name
            bool simple = it.All(x => x.Name || x.Op(".") || x.Op("*"));
            bool alias = it.Count > 1 && (it[^2].Is("AS") || (it[^1].Name && !it[^1].Is("END") && !it[^2].Op(".") && !(it[^2].Kind == TokKind.O && !it[^2].Op(")"))));
            if (!simple && !alias) { r.Add(new Tok(TokKind.W, "AS")); r.Add(new Tok(TokKind.Q, "")); }
        }
        r.AddRange(t.Skip(e)); return r;
    }

    /// <summary>Stores decimal and money columns at their scale and datetime columns in one text form, as SQL Server keeps them.</summary>
    void Rounding(string table)
    {
        var set = new List<string>();
        using (var cmd = c.CreateCommand())
        {
            cmd.CommandText = "SELECT name, type FROM pragma_table_info(@0, 'main')"; cmd.Parameters.AddWithValue("@0", table);
            using var r = cmd.ExecuteReader();
            while (r.Read())
            {
                var q = new Tok(TokKind.Q, r.GetString(0));
                if (Values.FromDecl(r.GetString(1)) is { Type: SqlType.Decimal or SqlType.Money } col)
                    set.Add($"{q} = CASE typeof({q}) WHEN 'real' THEN round({q}, {(col.Type == SqlType.Money ? 4 : col.Scale)}) ELSE {q} END");
                else if (Values.FromDecl(r.GetString(1))?.Type == SqlType.DateTime) set.Add($"{q} = _dt({q})");
            }
        }
        var tb = new Tok(TokKind.Q, table);
        Server.Exec(c, $"DROP TRIGGER IF EXISTS {new Tok(TokKind.Q, table + "_round_i")}; DROP TRIGGER IF EXISTS {new Tok(TokKind.Q, table + "_round_u")}");
        if (set.Count == 0) return; var body = $"BEGIN UPDATE {tb} SET {string.Join(", ", set)} WHERE rowid = NEW.rowid; END";
        Server.Exec(c, $"CREATE TRIGGER {new Tok(TokKind.Q, table + "_round_i")} AFTER INSERT ON {tb} {body}; CREATE TRIGGER {new Tok(TokKind.Q, table + "_round_u")} AFTER UPDATE ON {tb} {body}");
    }

    /// <summary>SQL Server inserts through a view whose columns are each a column of one table; SQLite through the INSTEAD OF trigger made here.</summary>
    void ViewInsert(string view)
    {
        var v = new Tok(TokKind.Q, view); List<(string n, string t, string b)> cols;
        using (var cmd = c.CreateCommand())
        {
            cmd.CommandText = $"SELECT * FROM {v} LIMIT 0";
            using var r = cmd.ExecuteReader();
            cols = r.GetSchemaTable().Rows.Cast<System.Data.DataRow>().Select(x => ((string)x["ColumnName"], x["BaseTableName"] as string, x["BaseColumnName"] as string)).ToList();
        }
        if (cols.Any(x => string.IsNullOrEmpty(x.t) || x.t != cols[0].t) || cols.Select(x => x.b).Distinct(IC).Count() < cols.Count) return;
        Server.Exec(c, $"CREATE TRIGGER {new Tok(TokKind.Q, view + "_insert")} INSTEAD OF INSERT ON {v} BEGIN INSERT INTO {new Tok(TokKind.Q, cols[0].t)} ({string.Join(", ", cols.Select(x => new Tok(TokKind.Q, x.b)))})" +
            $" VALUES ({string.Join(", ", cols.Select(x => "NEW." + new Tok(TokKind.Q, x.n)))}); END");
    }

    void Query(string sql, IEnumerable<string> used)
    {
        using var cmd = Cmd(sql, used); using var r = cmd.ExecuteReader();
        do
        {
            if (r.FieldCount == 0) continue;
            var decl = Decls(sql, r.FieldCount);
            for (int i = 0; i < decl.Length; i++) { try { decl[i] ??= r.GetDataTypeName(i); } catch (Exception) { decl[i] = ""; } }
            var rows = new List<object[]>();
            while (r.Read()) { var a = new object[r.FieldCount]; for (int i = 0; i < a.Length; i++) a[i] = r.IsDBNull(i) ? null : r.GetValue(i); rows.Add(a); }
            var cols = Enumerable.Range(0, r.FieldCount).Select(i => Values.Describe(r.GetName(i), decl[i], rows, i)).ToList();
            var tables = browse ? Browse(r, cols) : null;
            Values.WriteMeta(w, cols);
            if (tables != null) Values.WriteBrowse(w, cols, tables);
            if (!fmtOnly)
                foreach (var row in rows) { w.U8(0xD1); for (int i = 0; i < cols.Count; i++) Values.WriteValue(w, cols[i], row[i]); }
            RowCount = fmtOnly ? 0 : rows.Count; Done(0xC1, RowCount);
        } while (r.NextResult());
    }

    /// <summary>Declared column types in full ("decimal(18,2)"); the reader gives them without the parentheses.</summary>
    string[] Decls(string sql, int n)
    {
        var d = new string[n];
        if (SQLitePCL.raw.sqlite3_prepare_v2(c.Handle, sql, out var st, out _) != 0) return d;
        using (st) for (int i = 0; i < n && i < SQLitePCL.raw.sqlite3_column_count(st); i++) d[i] = SQLitePCL.raw.sqlite3_column_decltype(st, i).utf8_to_string();
        return d;
    }

    static List<string> Browse(SqliteDataReader r, List<Col> cols)
    {
        var st = r.GetSchemaTable(); var tables = new List<string>();
        for (int i = 0; i < cols.Count; i++)
        {
            var row = st.Rows[i]; var c = cols[i];
            c.Nullable = row["AllowDBNull"] is not false && row["IsKey"] is not true; // a PRIMARY KEY column is NOT NULL in SQL Server
            if (row["BaseTableName"] is not string tb || tb == "") continue;
            if (!tables.Contains(tb)) tables.Add(tb);
            c.Table = tables.IndexOf(tb) + 1; c.Expr = false; c.Base = row["BaseColumnName"] as string;
            c.Key = row["IsKey"] is true; c.Ident = row["IsAutoIncrement"] is true;
        }
        return tables;
    }

    void Dml(List<Tok> t)
    {
        t = new List<Tok>(t);
        if (t[0].Is("INSERT") && !t[1].Is("INTO")) t.Insert(1, new Tok(TokKind.W, "INTO"));
        if (t[0].Is("DELETE") && !t[1].Is("FROM")) t.Insert(1, new Tok(TokKind.W, "FROM"));
        if (fmtOnly) return;
        RowCount = NonQuery(t);
        Done(t[0].Is("INSERT") ? 0xC3 : t[0].Is("DELETE") ? 0xC4 : 0xC5, RowCount);
    }

    void Set(List<Tok> t)
    {
        if (t[1].Kind == TokKind.V)
        {
            var n = VN(t[1].S);
            if (!vars.ContainsKey(n)) throw new SqlErr(137, $"Must declare the scalar variable \"{t[1].S}\".", 15);
            var e = t.Skip(3).ToList();
            if (t[2].S.Length == 2) e = new List<Tok> { t[1], new(TokKind.O, t[2].S[..1]), new(TokKind.O, "(") }.Concat(e).Append(new Tok(TokKind.O, ")")).ToList();
            vars[n] = Eval(e, 0, e.Count); return;
        }
        bool on = t[^1].Is("ON");
        switch (t[1].Up) { case "NOCOUNT": noCount = on; break; case "FMTONLY": fmtOnly = on; break; case "NO_BROWSETABLE": browse = on; break; }
    }

    void Declare(List<Tok> t)
    {
        foreach (var (a, b) in Parse.Split(t, 1, t.Count))
        {
            int eq = At(t.Take(b).ToList(), a, x => x.Op("="));
            int s = t[a + 1].Is("AS") ? a + 2 : a + 1;
            if (t[s].Is("TABLE", "CURSOR")) throw new SqlErr(50000, $"DECLARE ... {t[s].S} is not supported by the stand-in.");
            var n = VN(t[a].S);
            types[n] = string.Concat(t.Skip(s).Take((eq < 0 ? b : eq) - s).Select(x => x.S));
            vars[n] = eq < 0 ? null : Eval(t, eq + 1, b);
        }
    }

    // ---- procedures

    void ExecStmt(List<Tok> t)
    {
        int i = 1; string retVar = null;
        if (t[i].Kind == TokKind.V && t[i + 1].Op("=")) { retVar = VN(t[i].S); i += 2; }
        if (t[i].Op("("))
        {
            var sql = Values.Text(Eval(t, i + 1, Parse.Match(t, i)));
            var (sv, st) = (vars, types); vars = new(IC); types = new(IC);
            try { Batch(sql); } finally { (vars, types) = (sv, st); }
            return;
        }
        string name = t[i].S;
        while (i + 1 < t.Count && t[i + 1].Op(".")) { i++; if (t[i + 1].Name) name = t[++i].S; }
        i++;
        var args = new List<(string n, object v, bool o)>(); var outVars = new List<string>();
        foreach (var (a, b) in Parse.Split(t, i, t.Count))
        {
            string pn = null; int s = a, e = b;
            if (t[a].Kind == TokKind.V && a + 1 < b && t[a + 1].Op("=")) { pn = t[a].S; s = a + 2; }
            bool output = t[e - 1].Is("OUTPUT", "OUT"); if (output) e--;
            if (t[s].Is("DEFAULT")) continue;
            outVars.Add(output && t[s].Kind == TokKind.V ? VN(t[s].S) : null);
            args.Add((pn, Eval(t, s, e), output));
        }
        if (name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
        {
            ExecuteSql(Values.Text(args[0].v), args.Count > 1 ? Values.Text(args[1].v) : null, args.Skip(2).Select(x => (x.n, x.v, (string)null)));
            return;
        }
        if (SysProc(name, args)) return;
        var (status, ps, outs) = CallProc(name, args);
        for (int k = 0; k < args.Count; k++)
            if (outVars[k] != null) vars[outVars[k]] = outs[args[k].n != null ? VN(args[k].n) : ps[k]];
        if (retVar != null) vars[retVar] = (long)status;
    }

    /// <summary>Runs a statement with its own variables; returns them for output parameters.</summary>
    Dictionary<string, object> ExecuteSql(string sql, string decl, IEnumerable<(string n, object v, string type)> args)
    {
        var (sv, st) = (vars, types); vars = new(IC); types = new(IC);
        try
        {
            if (decl != null)
            {
                var d = Lex.Run(decl);
                foreach (var (a, b) in Parse.Split(d, 0, d.Count))
                {
                    var n = VN(d[a].S); vars[n] = null;
                    types[n] = string.Concat(d.Skip(a + 1).Take(b - a - 1).Where(x => !x.Is("OUTPUT", "OUT")).Select(x => x.S));
                }
            }
            foreach (var (n, v, type) in args) { vars[VN(n)] = v; if (!types.ContainsKey(VN(n)) && type != null) types[VN(n)] = type; }
            Batch(sql);
            return vars;
        }
        finally { (vars, types) = (sv, st); }
    }

    (List<(string name, string type, List<Tok> def, bool output)>, List<Tok>) ProcDef(string def)
    {
        var t = Lex.Run(def); int i = 0;
        while (!t[i].Is("PROC", "PROCEDURE")) i++;
        i += 2; while (i < t.Count && t[i].Op(".")) i += 2;
        bool paren = t[i].Op("("); if (paren) i++;
        var ps = new List<(string, string, List<Tok>, bool)>();
        bool End(Tok x) => x.Op(",") || x.Op("=") || x.Is("OUTPUT", "OUT", "READONLY", "AS") || (paren && x.Op(")"));
        while (i < t.Count && t[i].Kind == TokKind.V)
        {
            var n = VN(t[i++].S); if (t[i].Is("AS")) i++;
            int s = i; while (i < t.Count && !End(t[i])) i = t[i].Op("(") ? Parse.Match(t, i) + 1 : i + 1;
            var type = string.Concat(t.Skip(s).Take(i - s).Select(x => x.S));
            List<Tok> dv = null;
            if (t[i].Op("=")) { s = ++i; while (i < t.Count && !(End(t[i]) && !t[i].Op("="))) i = t[i].Op("(") ? Parse.Match(t, i) + 1 : i + 1; dv = t[s..i]; }
            bool output = false; while (t[i].Is("OUTPUT", "OUT", "READONLY")) output |= !t[i++].Is("READONLY");
            ps.Add((n, type, dv, output));
            if (t[i].Op(",")) i++;
        }
        while (i < t.Count && !t[i].Is("AS")) i++;
        return (ps, t.Skip(i + 1).ToList());
    }

    (int status, List<string> names, Dictionary<string, object> outs) CallProc(string name, List<(string n, object v, bool o)> args)
    {
        var def = Server.Scalar(c, "SELECT def FROM main.sysprocs WHERE name = @0", name) as string
            ?? throw new SqlErr(2812, $"Could not find stored procedure '{name}'.");
        var (ps, body) = ProcDef(def);
        var nv = new Dictionary<string, object>(IC); var nt = new Dictionary<string, string>(IC);
        for (int k = 0; k < args.Count; k++)
        {
            var pn = args[k].n != null ? VN(args[k].n) : k < ps.Count ? ps[k].name : throw new SqlErr(8144, $"Procedure or function {name} has too many arguments specified.");
            if (!ps.Any(p => p.name == pn)) throw new SqlErr(8145, $"{pn} is not a parameter for procedure {name}.");
            // Text given for a datetime parameter is converted to it, as SQL Server converts an argument to its parameter's type.
            var ty = ps.First(p => p.name == pn).type;
            nv[pn] = args[k].v is string && Values.FromDecl(ty)?.Type == SqlType.DateTime ? Server.Conv(ty, args[k].v, 0) : args[k].v;
        }
        var (sv, st, snc) = (vars, types, noCount);
        vars = nv; types = nt; procDepth++; retStatus = 0;
        try
        {
            foreach (var p in ps)
            {
                nt[p.name] = p.type;
                if (!nv.ContainsKey(p.name))
                    nv[p.name] = p.def != null ? Eval(p.def, 0, p.def.Count) : throw new SqlErr(201, $"Procedure or function '{name}' expects parameter '{p.name}', which was not supplied.");
            }
            Run(Parse.Batch(body));
        }
        finally { procDepth--; (vars, types, noCount) = (sv, st, snc); returned = false; }
        return (retStatus, ps.Select(p => p.name).ToList(), ps.Where(p => p.output).ToDictionary(p => p.name, p => nv[p.name], IC));
    }

    // ---- RPC and transaction-manager requests

    void Rpc(Reader r)
    {
        while (r.More)
        {
            int nl = r.U16();
            string proc = nl == 0xFFFF ? r.U16() switch { 10 => "sp_executesql", 11 => "sp_prepare", 12 => "sp_execute", 13 => "sp_prepexec", var id => "#" + id } : r.Ucs(nl);
            r.U16();
            var ps = new List<(string name, bool output, object value, string type)>();
            while (r.More && r.Peek is not (0xFF or 0x80 or 0xFE)) ps.Add(r.Param());
            if (r.More) r.U8();
            var name = proc.Split('.').Last().Trim('[', ']');
            var outs = new List<(int k, string n, object v, string type)>(); int status = 0;
            if (name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
            {
                var res = ExecuteSql(Values.Text(ps[0].value), ps.Count > 1 ? ps[1].value as string : null, ps.Skip(2).Select(p => (p.name, p.value, p.type)));
                for (int k = 2; k < ps.Count; k++) if (ps[k].output) outs.Add((k, ps[k].name, res[VN(ps[k].name)], ps[k].type));
            }
            else
            {
                var args = ps.Select(p => (p.name == "" ? null : p.name, p.value, p.output)).ToList();
                if (!SysProc(name, args))
                {
                    (vars, types) = (new(IC), new(IC));
                    var (st, names, o) = CallProc(name, args); status = st;
                    for (int k = 0; k < ps.Count; k++)
                        if (ps[k].output) { var pn = ps[k].name != "" ? VN(ps[k].name) : names[k]; outs.Add((k, ps[k].name, o.GetValueOrDefault(pn), ps[k].type)); }
                }
            }
            w.U8(0x79); w.U32(status);
            foreach (var (k, n, v, type) in outs)
            {
                var col = Values.Describe(n, type, new List<object[]> { new[] { v } }, 0);
                w.U8(0xAC); w.U16(k); w.BVar(n); w.U8(1); w.U32(0); w.U16(0x09); Values.WriteTypeInfo(w, col); Values.WriteValue(w, col, v);
            }
            w.Done(0xFE, 0, 0, 0);
        }
    }

    void Tm(Reader r)
    {
        switch (r.U16())
        {
            case 5: Begin(); break;
            case 7: Commit(); break;
            case 8: { var n = r.More ? r.Ucs(r.U8()) : ""; Rollback(n == "" ? null : n); break; }
            case 9: { var n = r.Ucs(r.U8()); if (tran == 0) throw new SqlErr(628, "Cannot issue SAVE TRANSACTION when there is no active transaction."); Server.Exec(c, $"SAVEPOINT \"{n}\""); break; }
            default: throw new SqlErr(50000, "Distributed transactions are not supported by the stand-in.");
        }
        w.Done(0xFD, 0, 0, 0);
    }

    void Begin()
    {
        if (tran++ > 0) return;
        Server.Exec(c, "BEGIN"); txDesc = BitConverter.GetBytes(++txId | (long)Spid << 40);
        w.EnvChangeBytes(8, txDesc, Array.Empty<byte>());
    }

    void Commit()
    {
        if (tran == 0) throw new SqlErr(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        if (--tran > 0) return;
        Server.Exec(c, "COMMIT"); w.EnvChangeBytes(9, Array.Empty<byte>(), txDesc);
    }

    void Rollback(string save)
    {
        if (tran == 0) throw new SqlErr(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        if (save != null && !save.StartsWith('@'))
        {
            try { Server.Exec(c, $"ROLLBACK TO \"{save}\""); return; } catch (SqliteException) { }
        }
        tran = 0; Server.Exec(c, "ROLLBACK"); w.EnvChangeBytes(10, Array.Empty<byte>(), txDesc);
    }

    // ---- databases, logins and schema objects

    public bool IsCurrent(string db) => IC.Equals(db, Db);
    public bool IsAttached(string db) => attached.Contains(db);
    public bool VarIsString(string v) => vars.GetValueOrDefault(VN(v)) is string || (types.GetValueOrDefault(VN(v)) ?? "").Contains("char", StringComparison.OrdinalIgnoreCase);

    public void Attach(string db)
    {
        if (attached.Contains(db)) return;
        var file = srv.DbFile(db) ?? throw new SqlErr(911, $"Database '{db}' does not exist. Make sure that the name is entered correctly.");
        Server.Exec(c, $"ATTACH DATABASE @0 AS {new Tok(TokKind.Q, db)}", file); attached.Add(db);
    }

    public bool IsDateColumn(string name) => !IsTextColumn(name) && dateCols.Contains(name);

    /// <summary>A stored inline table-valued function: its parameters and the tokens of the SELECT it returns; null if none.</summary>
    public (List<string> ps, List<Tok> body)? Function(string name)
    {
        if (Server.Scalar(c, "SELECT def FROM main.sysprocs WHERE name = @0", name) is not string def) return null;
        var t = Lex.Run(def);
        if (!t[t.FindIndex(x => x.Is("PROC", "PROCEDURE", "FUNCTION"))].Is("FUNCTION")) return null;
        int o = t.FindIndex(x => x.Op("(")), a = t.FindIndex(x => x.Is("RETURN")) + 1, b = t.Count;
        if (t[a].Op("(")) b = Parse.Match(t, a++);
        return (Parse.Split(t, o + 1, Parse.Match(t, o)).Where(p => p.b > p.a).Select(p => VN(t[p.a].S)).ToList(), t.GetRange(a, b - a));
    }

    public bool IsTextColumn(string name)
    {
        var ver = (long)Server.Scalar(c, "PRAGMA schema_version");
        if (textCols == null || ver != textVer)
        {
            textCols = new(IC); dateCols = new(IC); textVer = ver;
            try
            {
                using var cmd = c.CreateCommand();
                cmd.CommandText = "SELECT p.name, p.type FROM main.sqlite_master m JOIN pragma_table_info(m.name, 'main') p WHERE m.type IN ('table','view')";
                using var r = cmd.ExecuteReader();
                while (r.Read())
                    if (Regex.IsMatch(r.GetString(1), "char|text|sysname", RegexOptions.IgnoreCase)) textCols.Add(r.GetString(0));
                    else if (Values.FromDecl(r.GetString(1))?.Type == SqlType.DateTime) dateCols.Add(r.GetString(0));
            }
            catch (SqliteException) { }
        }
        return textCols.Contains(name);
    }

    void Use(string db)
    {
        var file = srv.DbFile(db) ?? throw new SqlErr(911, $"Database '{db}' does not exist. Make sure that the name is entered correctly.");
        var name = srv.DbName(db);
        var nc = srv.Open(name, file); c?.Dispose(); c = nc; attached.Clear(); textCols = null;
        var old = Db; Db = name; w.EnvChange(1, name, old);
    }

    bool SysProc(string name, List<(string n, object v, bool o)> a)
    {
        string S(int k, string pn)
        {
            var f = a.FirstOrDefault(x => x.n != null && IC.Equals(x.n, pn));
            var v = f.n != null ? f.v : k < a.Count && a[k].n == null ? a[k].v : null;
            return v == null ? null : Values.Text(v);
        }
        switch (name.ToLowerInvariant())
        {
            case "sp_attach_db": case "sp_attach_single_file_db": AttachDb(S(0, "@dbname"), S(1, "@filename1") ?? S(1, "@physname")); break;
            case "sp_detach_db": DetachDb(S(0, "@dbname")); break;
            case "sp_addlogin": NewLogin(S(0, "@loginame"), S(1, "@passwd"), S(2, "@defdb")); break;
            case "sp_droplogin": DropLogin(S(0, "@loginame")); break;
            case "sp_password": SetPassword(S(2, "@loginame") ?? LoginName, S(1, "@new"), S(0, "@old"), 15211); break;
            case "sp_defaultdb": DefaultDb(S(0, "@loginame"), S(1, "@defdb")); break;
            case "sp_helplogins":
                vars["@p"] = S(0, "@LoginNamePattern");
                Query("SELECT name AS LoginName, sid AS SID, dbname AS DefDBName, language AS DefLangName FROM syslogins WHERE @p IS NULL OR name LIKE @p ORDER BY name", new[] { "@p" });
                break;
            case "sp_databases":
                Query("SELECT name AS DATABASE_NAME, _filesize(filename) / 1024 AS DATABASE_SIZE, NULL AS REMARKS FROM sysdatabases ORDER BY name", Array.Empty<string>());
                break;
            default: return false;
        }
        return true;
    }

    string Arg(List<Tok> t, string key)
    {
        int i = t.FindIndex(x => x.Is(key));
        return i < 0 || i + 2 >= t.Count ? null : t[i + 1].Op("=") ? t[i + 2].S : null;
    }

    void Create(List<Tok> t)
    {
        int i = t[1].Is("OR") ? 3 : 1; bool unique = false;
        while (t[i].Is("UNIQUE", "CLUSTERED", "NONCLUSTERED")) unique |= t[i++].Is("UNIQUE");
        switch (t[i].Up)
        {
            case "DATABASE":
                var name = t[i + 1].S;
                if (t.Any(x => x.Is("ATTACH", "ATTACH_REBUILD_LOG"))) AttachDb(name, Arg(t, "FILENAME"));
                else NewDb(name, t.FindIndex(x => x.Is("COLLATE")) is var k and > 0 ? t[k + 1].S : null);
                break;
            case "LOGIN": NewLogin(t[i + 1].S, Arg(t, "PASSWORD"), Arg(t, "DEFAULT_DATABASE"), !t.Any(x => x.Is("WINDOWS"))); break;
            case "TABLE":
                NonQuery(Schema.Table(t, i));
                var tn = t[t.FindIndex(i, x => x.Op("(")) - 1].S;
                if (!tn.StartsWith('#')) Rounding(tn);
                break;
            case "VIEW":
                NonQuery(t.Where((x, k) => !(x.Is("SCHEMABINDING") || (x.Is("WITH") && k + 1 < t.Count && t[k + 1].Is("SCHEMABINDING")))).ToList());
                int vn = i + 1; while (t[vn + 1].Op(".")) vn += 2;
                ViewInsert(t[vn].S); break;
            case "INDEX": NonQuery(Schema.Index(t, i, unique)); break;
            case "PROC": case "PROCEDURE": case "FUNCTION": SaveProc(t, i, t[1].Is("OR")); break;
            case "SCHEMA": break; // names take any schema: dbsys.x is x
            default: throw new SqlErr(343, $"Unknown object type '{t[i].S}' used in a CREATE, DROP, or ALTER statement.");
        }
    }

    void Alter(List<Tok> t)
    {
        var name = t[2].S;
        switch (t[1].Up)
        {
            case "DATABASE":
                if (t[3].Is("COLLATE")) { if (srv.MExec("UPDATE sysdbs SET collation = @1 WHERE name = @0", name, t[4].S) == 0) throw new SqlErr(911, $"Database '{name}' does not exist. Make sure that the name is entered correctly."); }
                else if (t[3].Is("MODIFY") && t.Any(x => x.Is("NAME"))) { if (IsCurrent(name)) throw new SqlErr(5030, "The database could not be exclusively locked to perform the operation."); srv.MExec("UPDATE sysdbs SET name = @1 WHERE name = @0", name, Arg(t, "NAME")); }
                else if (!t[3].Is("SET")) throw new SqlErr(102, $"Incorrect syntax near '{t[3].S}'.");
                break;
            case "LOGIN":
                if (Arg(t, "PASSWORD") is string p) SetPassword(name, p, Arg(t, "OLD_PASSWORD"), 15151);
                if (Arg(t, "DEFAULT_DATABASE") is string d) DefaultDb(name, d);
                break;
            case "TABLE":
                int n = 2; while (t[n + 1].Op(".")) n += 2;
                var tb = new Tok(TokKind.Q, t[n].S); int ad = n + 1;
                if (t[ad].Is("ADD") && !t[ad + 1].Is("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK"))
                {
                    foreach (var (a, b) in Parse.Split(t, ad + 1, t.Count))
                        NonQuery(new List<Tok> { t[0], t[1], tb, t[ad], new(TokKind.W, "COLUMN") }.Concat(Schema.Column(t.Skip(a).Take(b - a).ToList(), out _)).ToList());
                    Rounding(tb.S);
                }
                else if (t[ad].Is("DROP") && t[ad + 1].Is("COLUMN")) NonQuery(t);
                else throw new SqlErr(50000, "This ALTER TABLE form is not supported by the stand-in.");
                break;
            case "PROC": case "PROCEDURE": SaveProc(t, 1, true); break;
            case "VIEW":
                int k = 2; while (t[k + 1].Op(".")) k += 2;
                Server.Exec(c, $"DROP VIEW IF EXISTS {new Tok(TokKind.Q, t[k].S)}");
                var nt = new List<Tok>(t); nt[0] = new Tok(TokKind.W, "CREATE"); Create(nt); break;
            default: throw new SqlErr(343, $"Unknown object type '{t[1].S}' used in a CREATE, DROP, or ALTER statement.");
        }
    }

    void Drop(List<Tok> t)
    {
        int i = t[2].Is("IF") ? 4 : 2; var kind = t[1].Up;
        foreach (var (a, b) in Parse.Split(t, i, t.Count))
        {
            var name = t[b - 1].S;
            switch (kind)
            {
                case "DATABASE": DropDb(name); break;
                case "LOGIN": DropLogin(name); break;
                case "TABLE": case "VIEW":
                    if (i == 4 || Server.Scalar(c, "SELECT 1 FROM sqlite_master WHERE type = @0 AND name = @1", kind.ToLowerInvariant(), name) != null || name.StartsWith('#'))
                        NonQuery(t.Take(2).Append(new Tok(TokKind.W, "IF")).Append(new Tok(TokKind.W, "EXISTS")).Concat(t.Skip(a).Take(b - a)).ToList());
                    else throw new SqlErr(3701, $"Cannot drop the {kind.ToLowerInvariant()} '{name}', because it does not exist or you do not have permission.", 11);
                    break;
                case "PROC": case "PROCEDURE": case "FUNCTION":
                    if (Server.Exec(c, "DELETE FROM main.sysprocs WHERE name = @0", name) == 0 && i == 2)
                        throw new SqlErr(3701, $"Cannot drop the procedure '{name}', because it does not exist or you do not have permission.", 11);
                    break;
                case "INDEX":
                    var on = t.FindIndex(a, x => x.Is("ON"));
                    var ix = on > 0 ? t[^1].S + "." + t[on - 1].S : string.Join(".", t.Skip(a).Take(b - a).Where(x => x.Name).Select(x => x.S).TakeLast(2));
                    Server.Exec(c, $"DROP INDEX {(i == 4 ? "IF EXISTS " : "")}{new Tok(TokKind.Q, ix)}");
                    return;
                default: throw new SqlErr(343, $"Unknown object type '{t[1].S}' used in a CREATE, DROP, or ALTER statement.");
            }
        }
    }

    void SaveProc(List<Tok> t, int i, bool replace)
    {
        int k = i + 1; var name = t[k].S;
        while (k + 2 < t.Count && t[k + 1].Op(".")) { k += 2; name = t[k].S; }
        var exists = Server.Scalar(c, "SELECT 1 FROM main.sysprocs WHERE name = @0", name) != null;
        if (exists && !replace) throw new SqlErr(2714, $"There is already an object named '{name}' in the database.");
        if (!exists && t[0].Is("ALTER")) throw new SqlErr(208, $"Invalid object name '{name}'.");
        var def = string.Join(" ", t.Select(x => x.ToString()));
        Server.Exec(c, "INSERT OR REPLACE INTO main.sysprocs VALUES (@0, @1, @2)", name, def, Values.Date(DateTime.Now));
    }

    void NewDb(string name, string coll)
    {
        if (srv.DbFile(name) != null) throw new SqlErr(1801, $"Database '{name}' already exists. Choose a different database name.");
        if (name.Length == 0 || name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0) throw new SqlErr(102, $"Incorrect syntax near '{name}'.");
        var file = Path.Combine(srv.Dir, name + ".mdf");
        if (File.Exists(file)) throw new SqlErr(5170, $"Cannot create file '{file}' because it already exists. Change the file path or the file name, and retry the operation.");
        using (var n = Server.Raw(file)) Server.Exec(n, "PRAGMA journal_mode=WAL; " + ProcTable);
        Register(name, file, coll);
    }

    void Register(string name, string file, string coll) =>
        srv.MExec("INSERT INTO sysdbs VALUES (@0, (SELECT max(dbid) + 1 FROM sysdbs), @1, @2, @3)", name, Values.Date(DateTime.Now), file, coll ?? Server.Collation);

    void DropDb(string name)
    {
        var file = srv.DbFile(name) ?? throw new SqlErr(3701, $"Cannot drop the database '{name}', because it does not exist or you do not have permission.", 11);
        if (IC.Equals(name, "master")) throw new SqlErr(3708, "Cannot drop the database 'master' because it is a system database.");
        if (IsCurrent(name)) throw new SqlErr(3702, $"Cannot drop database \"{name}\" because it is currently in use.");
        if (attached.Remove(name)) Server.Exec(c, $"DETACH DATABASE {new Tok(TokKind.Q, name)}");
        srv.MExec("DELETE FROM sysdbs WHERE name = @0", name);
        foreach (var f in new[] { file, file + "-wal", file + "-shm" }) File.Delete(f);
    }

    /// <summary>BACKUP DATABASE name TO DISK = file (text or variable): a copy of the database's file.</summary>
    void Backup(List<Tok> t)
    {
        var file = srv.DbFile(t[2].S) ?? throw new SqlErr(911, $"Database '{t[2].S}' does not exist. Make sure that the name is entered correctly.");
        var to = Arg(t, "DISK") ?? throw new SqlErr(102, "Incorrect syntax near 'BACKUP'.");
        if (to.StartsWith('@')) to = Values.Text(vars[to]);
        using (var n = Server.Raw(file)) Server.Exec(n, "PRAGMA wal_checkpoint(TRUNCATE)");
        File.Copy(file, to.Replace('\\', '/'), true);
    }

    void DetachDb(string name)
    {
        var file = srv.DbFile(name ?? "") ?? throw new SqlErr(15010, $"The database '{name}' does not exist. Supply a valid database name. To see available databases, use sys.databases.");
        if (IC.Equals(name, "master")) throw new SqlErr(7940, "System databases master, model, msdb, and tempdb cannot be detached.");
        if (IsCurrent(name)) throw new SqlErr(3703, $"Cannot detach the database '{name}' because it is currently in use.");
        if (attached.Remove(name)) Server.Exec(c, $"DETACH DATABASE {new Tok(TokKind.Q, name)}");
        using (var n = Server.Raw(file)) Server.Exec(n, "PRAGMA wal_checkpoint(TRUNCATE)");
        srv.MExec("DELETE FROM sysdbs WHERE name = @0", name);
    }

    void AttachDb(string name, string path)
    {
        if (srv.DbFile(name) != null) throw new SqlErr(1801, $"Database '{name}' already exists. Choose a different database name.");
        var p = (path ?? "").Replace('\\', '/');
        var file = File.Exists(p) ? Path.GetFullPath(p) : Path.Combine(srv.Dir, Path.GetFileNameWithoutExtension(p) + ".mdf");
        if (!File.Exists(file)) throw new SqlErr(5120, $"Unable to open the physical file \"{path}\". Operating system error 2: \"2(The system cannot find the file specified.)\".");
        if (srv.M("SELECT name FROM sysdbs WHERE filename = @0", file) is string other) throw new SqlErr(5120, $"Unable to open the physical file \"{path}\". It is in use by database '{other}'.");
        Register(name, file, null);
    }

    void NewLogin(string name, string pwd, string defdb, bool hasPwd = true)
    {
        if (srv.M("SELECT 1 FROM sysxlogins WHERE name = @0", name) != null) throw new SqlErr(15025, $"The server principal '{name}' already exists.");
        var db = srv.DbName(defdb ?? "master") ?? throw new SqlErr(15010, $"The database '{defdb}' does not exist. Supply a valid database name. To see available databases, use sys.databases.");
        srv.MExec("INSERT INTO sysxlogins VALUES (@0, @1, @2, @3, @4)", name, hasPwd ? Server.Hash(pwd) : null, db, Values.Date(DateTime.Now), "0x" + Guid.NewGuid().ToString("N").ToUpperInvariant());
    }

    void DropLogin(string name)
    {
        if (srv.MExec("DELETE FROM sysxlogins WHERE name = @0", name) == 0)
            throw new SqlErr(15151, $"Cannot drop the login '{name}', because it does not exist or you do not have permission.");
    }

    void SetPassword(string name, string pwd, string old, int wrongOld)
    {
        var cur = srv.M("SELECT coalesce(password, '') FROM sysxlogins WHERE name = @0", name) as string
            ?? throw new SqlErr(15151, $"Cannot alter the login '{name}', because it does not exist or you do not have permission.");
        if (old != null && cur != Server.Hash(old))
            throw wrongOld == 15211 ? new SqlErr(15211, "Old (current) password incorrect for user. The password was not changed.")
                : new SqlErr(15151, $"Cannot alter the login '{name}', because it does not exist or you do not have permission.");
        srv.MExec("UPDATE sysxlogins SET password = @1 WHERE name = @0", name, Server.Hash(pwd));
    }

    void DefaultDb(string name, string db)
    {
        var d = srv.DbName(db ?? "") ?? throw new SqlErr(15010, $"The database '{db}' does not exist. Supply a valid database name. To see available databases, use sys.databases.");
        if (srv.MExec("UPDATE sysxlogins SET dbname = @1 WHERE name = @0", name, d) == 0)
            throw new SqlErr(15151, $"Cannot alter the login '{name}', because it does not exist or you do not have permission.");
    }
}

/// <summary>CREATE TABLE / INDEX in SQLite's terms: IDENTITY, text collation, SQL Server storage options.</summary>
static class Schema
{
    static readonly string[] TextTypes = { "char", "varchar", "nchar", "nvarchar", "text", "ntext", "sysname" };
    static Tok W(string s) => new(TokKind.W, s);

    /// <summary>Drops what SQLite has no use for: CLUSTERED, WITH (...) options, ON [PRIMARY] and the like.</summary>
    static List<Tok> Clean(List<Tok> d)
    {
        var r = new List<Tok>();
        for (int i = 0; i < d.Count; i++)
        {
            var x = d[i];
            if (x.Is("CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE", "FILESTREAM")) continue;
            if (x.Is("NOT") && i + 2 < d.Count && d[i + 1].Is("FOR") && d[i + 2].Is("REPLICATION")) { i += 2; continue; }
            if (x.Is("WITH") && i + 1 < d.Count && d[i + 1].Op("(")) { i = Parse.Match(d, i + 1); continue; }
            if (x.Is("ON", "TEXTIMAGE_ON") && i + 1 < d.Count && d[i + 1].Name && !d[i + 1].Is("DELETE", "UPDATE")) { i++; continue; }
            r.Add(x);
        }
        return r;
    }

    public static List<Tok> Column(List<Tok> d, out bool ident)
    {
        var r = new List<Tok> { d[0] }; int k = 1; var type = new List<Tok>();
        if (k < d.Count && d[k].Name && !d[k].Is("AS", "CONSTRAINT", "NOT", "NULL", "PRIMARY", "DEFAULT", "IDENTITY"))
        {
            type.Add(W(d[k].S)); k++;
            if (k < d.Count && d[k].Op("(")) { int e = Parse.Match(d, k); type.AddRange(d.Skip(k).Take(e - k + 1)); k = e + 1; }
        }
        var rest = Clean(d.Skip(k).ToList());
        int df = rest.FindIndex(x => x.Is("DEFAULT")); // DEFAULT f(...) without parentheses, as SQL Server takes it
        if (df >= 0 && df + 2 < rest.Count && rest[df + 1].Name && rest[df + 2].Op("("))
        { rest.Insert(Parse.Match(rest, df + 2) + 1, new Tok(TokKind.O, ")")); rest.Insert(df + 1, new Tok(TokKind.O, "(")); }
        ident = rest.Any(x => x.Is("IDENTITY"));
        if (ident)
        {
            for (int i = 0; i < rest.Count; i++)
            {
                if (rest[i].Is("IDENTITY")) { int e = i + 1 < rest.Count && rest[i + 1].Op("(") ? Parse.Match(rest, i + 1) : i; rest.RemoveRange(i, e - i + 1); i--; }
                else if (rest[i].Is("PRIMARY") && i + 1 < rest.Count && rest[i + 1].Is("KEY")) { rest.RemoveRange(i, 2); i--; }
            }
            r.AddRange(new[] { W("INTEGER"), W("PRIMARY"), W("KEY"), W("AUTOINCREMENT") });
        }
        else
        {
            r.AddRange(type);
            if (type.Count > 0 && type[0].Is(TextTypes))
            {
                int ci = rest.FindIndex(x => x.Is("COLLATE")); if (ci >= 0) rest.RemoveRange(ci, 2);
                r.Add(W("COLLATE")); r.Add(W("NOCASE"));
            }
        }
        r.AddRange(rest);
        return r;
    }

    public static List<Tok> Table(List<Tok> t, int i)
    {
        int open = t.FindIndex(i, x => x.Op("(")), close = Parse.Match(t, open);
        bool tmp = t[open - 1].S.StartsWith('#');
        var items = Parse.Split(t, open + 1, close).Select(r => t.Skip(r.a).Take(r.b - r.a).ToList()).ToList();
        string ident = null; var defs = new List<List<Tok>>();
        foreach (var d in items)
        {
            if (d[0].Is("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX")) { defs.Add(Clean(d)); continue; }
            defs.Add(Column(d, out var id)); if (id) ident = d[0].S;
        }
        if (ident != null)
            for (int k = defs.Count - 1; k >= 0; k--)
            {
                int pk = defs[k].FindIndex(x => x.Is("PRIMARY"));
                if (pk < 0 || !defs[k][0].Is("CONSTRAINT", "PRIMARY")) continue;
                var cols = defs[k].Skip(pk + 2).Where(x => x.Name && !x.Is("ASC", "DESC")).ToList();
                if (cols.Count == 1 && cols[0].S.Equals(ident, StringComparison.OrdinalIgnoreCase)) defs.RemoveAt(k);
                else { defs[k][pk] = W("UNIQUE"); defs[k].RemoveAt(pk + 1); }
            }
        var r = new List<Tok> { W("CREATE") };
        if (tmp) r.Add(W("TEMP"));
        r.AddRange(t.Skip(i).Take(open - i));
        r.Add(new Tok(TokKind.O, "("));
        for (int k = 0; k < defs.Count; k++) { if (k > 0) r.Add(new Tok(TokKind.O, ",")); r.AddRange(defs[k]); }
        r.Add(new Tok(TokKind.O, ")"));
        return r;
    }

    public static List<Tok> Index(List<Tok> t, int i, bool unique)
    {
        int on = t.FindIndex(i, x => x.Is("ON")), open = t.FindIndex(on, x => x.Op("(")), close = Parse.Match(t, open);
        var table = t[open - 1].S;
        var r = new List<Tok> { W("CREATE") };
        if (unique) r.Add(W("UNIQUE"));
        r.Add(W("INDEX")); r.Add(new Tok(TokKind.Q, table + "." + t[i + 1].S));
        r.AddRange(t.Skip(on).Take(close - on + 1));
        return r;
    }
}
