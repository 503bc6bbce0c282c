// Stand-in for Microsoft SQL Server: the TDS wire side (packets, PRELOGIN, LOGIN7, requests, tokens).
using System.Net.Sockets;
using System.Text;

namespace SqlServerStub;

/// <summary>Builds a token stream (the payload of a tabular-result message).</summary>
sealed class TokenWriter
{
    readonly MemoryStream m = new();
    int lastDone = -1;
    public void U8(int v) => m.WriteByte((byte)v);
    public void U16(int v) { U8(v); U8(v >> 8); }
    public void U32(long v) { U16((int)v); U16((int)(v >> 16)); }
    public void U64(long v) { U32(v); U32(v >> 32); }
    public void Raw(byte[] b) => m.Write(b, 0, b.Length);
    public void BVar(string s) { s ??= ""; U8(s.Length); Raw(Encoding.Unicode.GetBytes(s)); }
    public void USVar(string s) { s ??= ""; U16(s.Length); Raw(Encoding.Unicode.GetBytes(s)); }
    public int Pos => (int)m.Length;
    public byte[] ToArray() => m.ToArray();
    public bool Empty => m.Length == 0;

    /// <summary>Writes a token whose body starts with a USHORT length.</summary>
    public void Sized(int token, Action<TokenWriter> body)
    {
        var t = new TokenWriter(); body(t); var b = t.ToArray();
        U8(token); U16(b.Length); Raw(b);
    }
    public void EnvChange(int type, string nv, string ov) => Sized(0xE3, t => { t.U8(type); t.BVar(nv); t.BVar(ov); });
    public void EnvChangeBytes(int type, byte[] nv, byte[] ov) =>
        Sized(0xE3, t => { t.U8(type); t.U8(nv.Length); t.Raw(nv); t.U8(ov.Length); t.Raw(ov); });
    public void Message(bool error, int number, int cls, string msg, string proc = "", int line = 1) =>
        Sized(error ? 0xAA : 0xAB, t => { t.U32(number); t.U8(1); t.U8(cls); t.USVar(msg); t.BVar("SQLSTUB"); t.BVar(proc); t.U32(line); });
    public void Done(int token, int status, int curCmd, long count)
    {
        lastDone = Pos; U8(token); U16(status | 0x01); U16(curCmd); U64(count);
    }
    /// <summary>Clears DONE_MORE on the last DONE token, or adds a final DONE when other tokens follow it.</summary>
    public byte[] Finish(int token = 0xFD, int status = 0)
    {
        if (lastDone < 0 || lastDone + 13 != Pos) Done(token, status, 0, 0);
        var b = m.ToArray(); b[lastDone + 1] &= 0xFE; return b;
    }
}

/// <summary>A client connection: reads TDS messages and answers them.</summary>
sealed class Conn
{
    readonly NetworkStream s;
    readonly Session ses;
    int packetSize = 4096;
    public Conn(Server srv, TcpClient c) { s = c.GetStream(); ses = new Session(srv); }

    public void Run()
    {
        try
        {
            while (true)
            {
                var msg = Read(out byte type, out byte status);
                if (msg == null) break;
                if (Environment.GetEnvironmentVariable("SQLSTUB_LOG") != null) Console.WriteLine($"<- type {type} {msg.Length} bytes");
                byte[] reply;
                switch (type)
                {
                    case 0x12: reply = Prelogin(); break;
                    case 0x10: reply = Login(msg); break;
                    case 0x06: var w = new TokenWriter(); w.Done(0xFD, 0x20, 0, 0); reply = w.Finish(); break;
                    default:
                        if ((status & 0x18) != 0) ses.Reset((status & 0x08) != 0);
                        reply = ses.Request(type, msg); break;
                }
                Write(reply);
            }
        }
        catch (IOException) { }
        catch (Exception e) { Console.WriteLine(e); }
        finally { ses.Close(); s.Dispose(); }
    }

    byte[] Read(out byte type, out byte status)
    {
        var body = new MemoryStream(); type = 0; status = 0; var h = new byte[8];
        do
        {
            if (!Fill(h)) return null;
            type = h[0]; status = h[1];
            var p = new byte[(h[2] << 8 | h[3]) - 8];
            if (!Fill(p)) return null;
            body.Write(p);
        } while ((status & 1) == 0);
        return body.ToArray();
    }

    bool Fill(byte[] b)
    {
        for (int o = 0; o < b.Length;) { int n = s.Read(b, o, b.Length - o); if (n <= 0) return false; o += n; }
        return true;
    }

    void Write(byte[] data)
    {
        int max = packetSize - 8, id = 1;
        for (int o = 0; o == 0 || o < data.Length; o += max)
        {
            int n = Math.Min(max, data.Length - o); bool last = o + n >= data.Length;
            var p = new byte[n + 8];
            p[0] = 4; p[1] = (byte)(last ? 1 : 0); p[2] = (byte)((n + 8) >> 8); p[3] = (byte)(n + 8);
            p[4] = 0; p[5] = (byte)ses.Spid; p[6] = (byte)id++;
            Array.Copy(data, o, p, 8, n); s.Write(p);
            if (last) break;
        }
        s.Flush();
    }

    /// <summary>PRELOGIN answer: version 9.0, no encryption, no MARS.</summary>
    static byte[] Prelogin()
    {
        byte[][] opts = { new byte[] { 9, 0, 0x13, 0x88, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, Array.Empty<byte>(), new byte[] { 0 } };
        var w = new TokenWriter(); int off = opts.Length * 5 + 1;
        for (int i = 0; i < opts.Length; i++)
        {
            w.U8(i); w.U8(off >> 8); w.U8(off); w.U8(opts[i].Length >> 8); w.U8(opts[i].Length); off += opts[i].Length;
        }
        w.U8(0xFF); foreach (var o in opts) w.Raw(o);
        return w.ToArray();
    }

    byte[] Login(byte[] m)
    {
        string Str(int at, bool pwd = false)
        {
            int off = BitConverter.ToUInt16(m, at), len = BitConverter.ToUInt16(m, at + 2) * 2;
            var b = new byte[len]; Array.Copy(m, off, b, 0, len);
            if (pwd) for (int i = 0; i < b.Length; i++) { int x = b[i] ^ 0xA5; b[i] = (byte)((x << 4 | x >> 4) & 0xFF); }
            return Encoding.Unicode.GetString(b);
        }
        int req = BitConverter.ToInt32(m, 8);
        if (req >= 512 && req <= 32767) packetSize = req;
        var w = new TokenWriter();
        if (ses.Login(Str(40), Str(44, true), Str(68), (m[25] & 0x80) != 0, w, Str(82)))
        {
            w.EnvChange(4, packetSize.ToString(), "4096");
            w.Sized(0xAD, t =>
            {
                t.U8(1); t.Raw(new byte[] { 0x72, 0x09, 0x00, 0x02 }); t.BVar("Microsoft SQL Server");
                t.Raw(new byte[] { 9, 0, 0x13, 0x88 });
            });
        }
        return w.Finish();
    }
}

/// <summary>Reads the parts of an RPC or transaction-manager request.</summary>
sealed class Reader
{
    readonly byte[] b; public int P;
    public Reader(byte[] b) { this.b = b; }
    public bool More => P < b.Length;
    public int Peek => b[P];
    public int U8() => b[P++];
    public int U16() { int v = BitConverter.ToUInt16(b, P); P += 2; return v; }
    public int I32() { int v = BitConverter.ToInt32(b, P); P += 4; return v; }
    public long I64() { long v = BitConverter.ToInt64(b, P); P += 8; return v; }
    public byte[] Bytes(int n) { var r = new byte[n]; Array.Copy(b, P, r, 0, n); P += n; return r; }
    public string Ucs(int chars) => Encoding.Unicode.GetString(Bytes(chars * 2));
    public void SkipHeaders() { if (P + 4 <= b.Length && BitConverter.ToInt32(b, P) <= b.Length - P) P += BitConverter.ToInt32(b, P); }

    /// <summary>One RPC parameter: name, output flag and value (TYPE_INFO then value, as SqlClient sends them).</summary>
    public (string name, bool output, object value, string type) Param()
    {
        string name = Ucs(U8()); int status = U8(); int t = U8();
        object v; string type;
        switch (t)
        {
            case 0x26: case 0x30: case 0x34: case 0x38: case 0x7F:
                {
                    int fixedLen = t switch { 0x30 => 1, 0x34 => 2, 0x38 => 4, 0x7F => 8, _ => 0 };
                    if (fixedLen == 0) U8(); int n = fixedLen > 0 ? fixedLen : U8();
                    type = "int"; v = n switch { 0 => null, 1 => (long)U8(), 2 => (long)(short)U16(), 4 => (long)I32(), _ => I64() };
                    break;
                }
            case 0x68: case 0x32: { if (t == 0x68) U8(); int n = t == 0x32 ? 1 : U8(); type = "bit"; v = n == 0 ? null : (long)U8(); break; }
            case 0x6D: case 0x3B: case 0x3E:
                {
                    if (t == 0x6D) U8(); int n = t == 0x3B ? 4 : t == 0x3E ? 8 : U8(); type = "float";
                    v = n == 0 ? null : n == 4 ? (double)BitConverter.ToSingle(Bytes(4)) : BitConverter.ToDouble(Bytes(8)); break;
                }
            case 0x6E: case 0x3C: case 0x7A:
                {
                    if (t == 0x6E) U8(); int n = t == 0x3C ? 8 : t == 0x7A ? 4 : U8(); type = "money";
                    v = n == 0 ? null : n == 4 ? I32() / 10000.0 : ((long)I32() << 32 | (uint)I32()) / 10000.0; break;
                }
            case 0x6F: case 0x3D: case 0x3A:
                {
                    if (t == 0x6F) U8(); int n = t == 0x3D ? 8 : t == 0x3A ? 4 : U8(); type = "datetime";
                    if (n == 0) v = null;
                    else if (n == 4) { int d = U16(), mi = U16(); v = Values.Date(new DateTime(1900, 1, 1).AddDays(d).AddMinutes(mi)); }
                    else { int d = I32(); uint tk = (uint)I32(); v = Values.Date(new DateTime(1900, 1, 1).AddDays(d).AddMilliseconds(Math.Round(tk * 10 / 3.0))); }
                    break;
                }
            case 0x6A: case 0x6C:
                {
                    U8(); int prec = U8(), scale = U8(); int n = U8(); type = $"decimal({prec},{scale})";
                    if (n == 0) { v = null; break; }
                    int sign = U8(); var mag = Bytes(n - 1); var bits = new int[3];
                    for (int i = 0; i < Math.Min(12, mag.Length); i++) bits[i / 4] |= mag[i] << (8 * (i % 4));
                    v = (double)new decimal(bits[0], bits[1], bits[2], sign == 0, (byte)scale); break;
                }
            case 0x24: { U8(); int n = U8(); type = "uniqueidentifier"; v = n == 0 ? null : new Guid(Bytes(16)).ToString().ToUpperInvariant(); break; }
            case 0xE7: case 0xEF: case 0xA7: case 0xAF: case 0xA5: case 0xAD:
                {
                    int max = U16(); bool bin = t == 0xA5 || t == 0xAD; if (!bin) Bytes(5);
                    byte[] data;
                    if (max == 0xFFFF) data = Plp();
                    else { int n = U16(); data = n == 0xFFFF ? null : Bytes(n); }
                    type = (bin ? "varbinary" : "nvarchar") + (max == 0xFFFF ? "(max)" : $"({(bin || t is 0xA7 or 0xAF ? max : max / 2)})");
                    v = data == null ? null : bin ? data : (t == 0xE7 || t == 0xEF ? Encoding.Unicode : Encoding.Latin1).GetString(data);
                    break;
                }
            case 0x23: case 0x63: case 0x22:
                {
                    I32(); if (t != 0x22) Bytes(5); int n = I32();
                    var data = n < 0 ? null : Bytes(n); type = t == 0x22 ? "image" : "ntext";
                    v = data == null ? null : t == 0x22 ? data : (t == 0x63 ? Encoding.Unicode : Encoding.Latin1).GetString(data);
                    break;
                }
            default: throw new NotSupportedException($"parameter type 0x{t:X2}");
        }
        return (name, (status & 1) != 0, v, type);
    }

    byte[] Plp()
    {
        long total = I64(); if (total == -1) return null;
        var ms = new MemoryStream();
        for (int n = I32(); n > 0; n = I32()) ms.Write(Bytes(n));
        return ms.ToArray();
    }
}
