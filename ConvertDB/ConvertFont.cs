using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;

namespace ConvertDB.vnConvert
{
    /// <summary>
    /// Các bảng mã tiếng Việt. Empty và Unknow là kết quả của việc nhận dạng.
    /// </summary>
    public enum FontIndex
    {
        Empty = -2, Unknow = -1,
        UNI, VNI, TCV, UTH, UTF, NCR, CP1258, VWX, VWF, VISCII, VPS, BKHCM2, BKHCM1, NCRHex, UNIC, SIGN, VIQR,
        TCVN3 = TCV, Vietware_X = VWX, Vietware_F = VWF
    }

    /// <summary>
    /// Chữ hoa / chữ thường của kết quả chuyển mã
    /// </summary>
    public enum FontCase { Normal, Lower, Upper, UpperFirstChar }

    /// <summary>
    /// Chuyển một chuỗi giữa các bảng mã tiếng Việt, qua Unicode dựng sẵn. Bảng mã 8 bit (TCVN3, VNI,
    /// VISCII, VPS, CP1258, BKHCM, Vietware) nằm trong chuỗi như các byte đọc theo Windows-1252.
    /// </summary>
    public class ConvertFont
    {
        /// <summary>Kiểu chữ áp dụng cho kết quả.</summary>
        public FontCase CharCase { get; set; }

        // 146 letters: vowels A Â Ă E Ê I O Ô Ơ U Ư Y, each with no tone, sắc, huyền, hỏi, ngã, nặng, as
        // (upper, lower); then Đ đ. The tables below list each encoding's form in this order.
        const string Uni = "AaÁáÀàẢảÃãẠạÂâẤấẦầẨẩẪẫẬậĂăẮắẰằẲẳẴẵẶặEeÉéÈèẺẻẼẽẸẹÊêẾếỀềỂểỄễỆệIiÍíÌìỈỉĨĩỊịOoÓóÒòỎỏÕõỌọÔôỐốỒồỔổỖỗỘộƠơỚớỜờỞởỠỡỢợUuÚúÙùỦủŨũỤụƯưỨứỪừỬửỮữỰựYyÝýỲỳỶỷỸỹỴỵĐđ";
        static readonly Dictionary<FontIndex, string> Lists = new Dictionary<FontIndex, string>
        {
            { FontIndex.VNI, "A a AÙ aù AØ aø AÛ aû AÕ aõ AÏ aï AÂ aâ AÁ aá AÀ aà AÅ aå AÃ aã AÄ aä AÊ aê AÉ aé AÈ aè AÚ aú AÜ aü AË aë E e EÙ eù EØ eø EÛ eû EÕ eõ EÏ eï EÂ eâ EÁ eá EÀ eà EÅ eå EÃ eã EÄ eä I i Í í Ì ì Æ æ Ó ó Ò ò O o OÙ où OØ oø OÛ oû OÕ oõ OÏ oï OÂ oâ OÁ oá OÀ oà OÅ oå OÃ oã OÄ oä Ô ô ÔÙ ôù ÔØ ôø ÔÛ ôû ÔÕ ôõ ÔÏ ôï U u UÙ uù UØ uø UÛ uû UÕ uõ UÏ uï Ö ö ÖÙ öù ÖØ öø ÖÛ öû ÖÕ öõ ÖÏ öï Y y YÙ yù YØ yø YÛ yû YÕ yõ Î î Ñ ñ" },
            { FontIndex.TCV, "A a ¸ ¸ µ µ ¶ ¶ · · ¹ ¹ ¢ © Ê Ê Ç Ç È È É É Ë Ë ¡ ¨ ¾ ¾ » » ¼ ¼ ½ ½ Æ Æ E e Ð Ð Ì Ì Î Î Ï Ï Ñ Ñ £ ª Õ Õ Ò Ò Ó Ó Ô Ô Ö Ö I i Ý Ý × × Ø Ø Ü Ü Þ Þ O o ã ã ß ß á á â â ä ä ¤ « è è å å æ æ ç ç é é ¥ ¬ í í ê ê ë ë ì ì î î U u ó ó ï ï ñ ñ ò ò ô ô ¦ \u00AD ø ø õ õ ö ö ÷ ÷ ù ù Y y ý ý ú ú û û ü ü þ þ § ®" },
            { FontIndex.VWX, "A a AÏ aï AÌ aì AÍ aí AÎ aî AÛ aû Á á ÁÚ áú ÁÖ áö ÁØ áø ÁÙ áù ÁÛ áû À à ÀÕ àõ ÀÒ àò ÀÓ àó ÀÔ àô ÀÛ àû E e EÏ eï EÌ eì EÍ eí EÎ eî EÛ eû Ã ã ÃÚ ãú ÃÖ ãö ÃØ ãø ÃÙ ãù ÃÛ ãû I i Ê ê Ç ç È è É é Ë ë O o OÏ oï OÌ oì OÍ oí OÎ oî OÜ oü Ä ä ÄÚ äú ÄÖ äö ÄØ äø ÄÙ äù ÄÜ äü Å å ÅÏ åï ÅÌ åì ÅÍ åí ÅÎ åî ÅÜ åü U u UÏ uï UÌ uì UÍ uí UÎ uî UÛ uû Æ æ ÆÏ æï ÆÌ æì ÆÍ æí ÆÎ æî ÆÛ æû Y y YÏ yï YÌ yì YÍ yí YÎ yî YÑ yñ Â â" },
            { FontIndex.VWF, "A a À À ª ª ¶ ¶ º º Á Á — ¡ Ê Ê Ç Ç È È É É Ë Ë – Ÿ Å Å Â Â Ã Ã Ä Ä Æ Æ E e Ï Ï Ì Ì Í Í Î Î Ñ Ñ ™ £ Õ Õ Ò Ò Ó Ó Ô Ô Ö Ö I i Û Û Ø Ø Ù Ù Ú Ú Ü Ü O o â â ß ß à à á á ã ã š ¤ ç ç ä ä å å æ æ è è › ¥ ì ì é é ê ê ë ë í í U u ò ò î î ï ï ñ ñ ó ó œ § ÷ ÷ ô ô õ õ ö ö ø ø Y y ü ü ù ù ú ú û û ÿ ÿ ˜ ¢" },
            { FontIndex.VISCII, "A a Á á À à Ä ä Ã ã € Õ Â â „ ¤ … ¥ † ¦ \u0006 ç ‡ § Å å \u0081 ¡ ‚ ¢ \u0002 Æ \u0005 Ç ƒ £ E e É é È è Ë ë ˆ ¨ ‰ © Ê ê Š ª ‹ « Œ ¬ \u008D \u00AD Ž ® I i Í í Ì ì › ï Î î ˜ ¸ O o Ó ó Ò ò ™ ö \u00A0 õ š ÷ Ô ô \u008F ¯ \u0090 ° ‘ ± ’ ² “ µ ´ ½ • ¾ – ¶ — · ³ Þ ” þ U u Ú ú Ù ù œ ü \u009D û ž ø ¿ ß º Ñ » × ¼ Ø ÿ æ ¹ ñ Y y Ý ý Ÿ Ï \u0014 Ö \u0019 Û \u001E Ü Ð ð" },
            { FontIndex.VPS, "A a Á á € à \u0081 ä ‚ ã å å Â â ƒ Ã „ À … Ä Å Å Æ Æ ˆ æ \u008D ¡ Ž ¢ \u008F £ ð ¤ ¥ ¥ E e É é × è Þ È þ ë Ë Ë Ê ê \u0090 ‰ “ Š ” ‹ • Í Œ Œ I i ´ í µ ì · Ì ¸ ï Î Î O o ¹ ó ¼ ò ½ Õ ¾ õ † † Ô ô – Ó — Ò ˜ ° ™ ‡ ¶ ¶ ÷ Ö \u009D § ž © Ÿ ª ¦ « ® ® U u Ú ú ¨ ù Ñ û ¬ Û ø ø Ð Ü \u00AD Ù ¯ Ø ± º » » ¿ ¿ Y y Ý š ² ÿ ý › ³ Ï œ œ ñ Ç" },
            { FontIndex.BKHCM2, "A a AÁ aá AÂ aâ AÃ aã AÄ aä AÅ aå Ê ê ÊË êë ÊÌ êì ÊÍ êí ÊÎ êî ÊÅ êå Ù ù ÙÆ ùæ ÙÇ ùç ÙÈ ùè ÙÉ ùé ÙÅ ùå E e EÁ eá EÂ eâ EÃ eã EÄ eä EÅ eå Ï ï ÏË ïë ÏÌ ïì ÏÍ ïí ÏÎ ïî Ïå ïå I i Ñ ñ Ò ò Ó ó Ô ô Õ õ O o OÁ oá OÂ oâ OÃ oã OÄ oä OÅ oå Ö ö ÖË öë ÖÌ öì ÖÍ öí ÖÎ öî ÖÅ öå Ú ú ÚÁ úá ÚÂ úâ ÚÃ úã ÚÄ úä ÚÅ úå U u UÁ uá UÂ uâ UÃ uã UÄ uä UÅ uå Û û ÛÁ ûá ÛÂ ûâ ÛÃ ûã ÛÄ ûä ÛÅ ûå Y y YÁ yá YÂ yâ YÃ yã YÄ yä YÅ yå À à" },
            { FontIndex.BKHCM1, "A a € ¾ \u0081 ¿ ‚ À ƒ Á „ Â Ÿ Ý ~ Þ ¡ ß ¢ à £ á ¤ â ™ × š Ø › Ù œ Ú \u009D Û ˜ Ü E e … Ã † Ä ‡ Å ˆ Æ ‰ Ç ¥ ã ¦ ä § å ¨ æ © ç ª è I i Š È ‹ É Œ Ê \u008D Ë Ž Ì O o \u008F Í \u0090 Î ‘ Ï ’ Ð “ Ñ « é ¬ ê \u00AD ë ® ì ¯ í ° î ± ï ² ð ³ ñ ´ ò µ ó ¶ ô U u ” Ò • Ó – Ô — Õ ˜ Ö · õ ¸ ö ¹ ÷ º ø » ù ¼ ú Y y { û ^ ü ` ý | þ Ž ÿ } ½" },
        };
        const string Plain = "AAAEEIOOOUUY", Viqr = "\0^(\0^\0\0^+\0+\0", Cp1258 = "AÂÃEÊIOÔÕUÝY";
        const string Cp1252 = "€\u0081‚ƒ„…†‡ˆ‰Š‹Œ\u008DŽ\u008F\u0090‘’“”•–—˜™š›œ\u009DžŸ";

        class Table
        {
            public Dictionary<char, string> Enc = new Dictionary<char, string>();
            public Dictionary<string, char> Dec = new Dictionary<string, char>();
            public int Max = 1;
        }

        static readonly Dictionary<FontIndex, Table> Tables = new Dictionary<FontIndex, Table>();
        static readonly Regex Syllable = new Regex("^(ngh|ng|nh|ch|gh|gi|kh|ph|qu|th|tr|[bcdđghklmnpqrstvx])?" +
            "(iêu|yêu|oai|oay|oeo|uây|uôi|ươi|ươu|uya|uyê|uyu|ai|ao|au|ay|âu|ây|eo|êu|ia|iê|iu|oa|oă|oe|oi|ôi|ơi|ua|uâ|uê|ui|uô|uơ|ưa|ưi|ươ|ưu|uy|yê|[aăâeêioôơuưy])" +
            "(ch|ng|nh|[cmnpt])?$");
        static readonly Regex Ncr = new Regex("&#(\\d{1,7});"), NcrHex = new Regex("&#[xX]([0-9A-Fa-f]{1,6});"),
            CString = new Regex("\\\\[xX]([0-9A-Fa-f]{1,4})");
        static readonly FontIndex[] Sources = { FontIndex.UNI, FontIndex.TCV, FontIndex.VNI, FontIndex.UTF, FontIndex.UTH,
            FontIndex.NCR, FontIndex.NCRHex, FontIndex.UNIC, FontIndex.CP1258, FontIndex.VISCII, FontIndex.VPS,
            FontIndex.VWX, FontIndex.VWF, FontIndex.BKHCM1, FontIndex.BKHCM2, FontIndex.VIQR };

        static ConvertFont()
        {
            foreach (KeyValuePair<FontIndex, string> l in Lists)
                Tables[l.Key] = Build(l.Value.Split(' '));
            string[] uth = new string[146], cp = new string[146], viqr = new string[146], sign = new string[146];
            for (int i = 0; i < 144; i++)
            {
                int g = i / 12, t = i / 2 % 6;
                bool up = i % 2 == 0;
                string p = up ? Plain.Substring(g, 1) : Plain.Substring(g, 1).ToLowerInvariant();
                string tone = t == 0 ? "" : "\u0301\u0300\u0309\u0303\u0323".Substring(t - 1, 1);
                uth[i] = Uni[g * 12 + i % 2] + tone;
                cp[i] = (up ? Cp1258.Substring(g, 1) : Cp1258.Substring(g, 1).ToLowerInvariant()) + (t == 0 ? "" : "ìÌÒÞò".Substring(t - 1, 1));
                viqr[i] = p + Viqr[g] + (t == 0 ? "" : "'`?~.".Substring(t - 1, 1));
                viqr[i] = viqr[i].Replace("\0", "");
                sign[i] = p;
            }
            uth[144] = "Đ"; uth[145] = "đ"; cp[144] = "Ð"; cp[145] = "ð";
            viqr[144] = "DD"; viqr[145] = "dd"; sign[144] = "D"; sign[145] = "d";
            Tables[FontIndex.UTH] = Build(uth);
            Tables[FontIndex.CP1258] = Build(cp);
            Tables[FontIndex.VIQR] = Build(viqr);
            Tables[FontIndex.SIGN] = Build(sign);
        }

        static Table Build(string[] tokens)
        {
            Table t = new Table();
            for (int i = 0; i < tokens.Length; i++)
            {
                if (tokens[i] == Uni.Substring(i, 1)) continue;
                t.Enc[Uni[i]] = tokens[i];
                // Where upper and lower case share a code (TCVN3, VPS...), the lower case letter is read back.
                t.Dec[tokens[i]] = Uni[i];
                t.Max = Math.Max(t.Max, tokens[i].Length);
            }
            return t;
        }

        /// <summary>
        /// Chuyển chuỗi s từ bảng mã src sang dest (src = Unknow: tự nhận dạng).
        /// Trả về true chỉ khi chuỗi đã thay đổi.
        /// </summary>
        public bool Convert(ref string s, FontIndex src, FontIndex dest)
        {
            if (string.IsNullOrEmpty(s)) return false;
            if (src == FontIndex.Unknow) src = Detect(s);
            if (src < 0 || dest < 0) return false;
            string r = Encode(ApplyCase(Decode(s, src)), dest);
            if (r == s) return false;
            s = r;
            return true;
        }

        /// <summary>
        /// Nhận dạng bảng mã của chuỗi: bảng mã cho nhiều từ tiếng Việt hợp lệ nhất. Unknow khi không có.
        /// </summary>
        public static FontIndex Detect(string s)
        {
            if (string.IsNullOrEmpty(s)) return FontIndex.Empty;
            FontIndex best = FontIndex.Unknow;
            int bestScore = 0;
            // A character that no byte read as Windows-1252 gives (such as "ế") rules out the 8-bit encodings.
            bool bytes = true;
            foreach (char c in s) if (CharByte(c) < 0) bytes = false;
            foreach (FontIndex f in Sources)
            {
                if (!bytes && (f == FontIndex.UTF || (Tables.ContainsKey(f) && f != FontIndex.UTH && f != FontIndex.VIQR))) continue;
                int sc = Score(Decode(s, f));
                if (sc > bestScore) { bestScore = sc; best = f; }
            }
            return best;
        }

        static int Score(string u)
        {
            int score = 0, start = 0;
            for (int i = 0; i <= u.Length; i++)
            {
                if (i < u.Length && IsWordChar(u[i])) continue;
                if (i > start)
                {
                    string w = u.Substring(start, i - start);
                    bool ascii = true;
                    foreach (char c in w) if (c > 127) ascii = false;
                    if (!ascii) score += IsVietWord(w) ? 2 : -1;
                }
                start = i + 1;
            }
            return score;
        }

        static bool IsWordChar(char c)
        {
            if (c < 128) return char.IsLetter(c);
            if (char.IsWhiteSpace(c)) return false;
            UnicodeCategory k = char.GetUnicodeCategory(c);
            return k != UnicodeCategory.DashPunctuation && k != UnicodeCategory.OpenPunctuation && k != UnicodeCategory.ClosePunctuation
                && k != UnicodeCategory.InitialQuotePunctuation && k != UnicodeCategory.FinalQuotePunctuation && c != '…';
        }

        static bool IsVietWord(string w)
        {
            StringBuilder b = new StringBuilder();
            int tones = 0, uppers = 0;
            for (int k = 0; k < w.Length; k++)
            {
                char c = w[k];
                int i = Uni.IndexOf(c);
                bool up;
                if (i >= 144) { b.Append('đ'); up = i == 144; }
                else if (i >= 0) { b.Append(Uni[i / 12 * 12 + 1]); up = i % 2 == 0; if (i / 2 % 6 > 0) tones++; }
                else if (c < 128 && char.IsLetter(c)) { b.Append(char.ToLowerInvariant(c)); up = char.IsUpper(c); }
                else return false;
                if (up) { uppers++; if (k > 0 && uppers != k + 1) return false; }
                else if (uppers > 1) return false;
            }
            return tones <= 1 && Syllable.IsMatch(b.ToString());
        }

        string ApplyCase(string s)
        {
            switch (CharCase)
            {
                case FontCase.Lower: return s.ToLowerInvariant();
                case FontCase.Upper: return s.ToUpperInvariant();
                case FontCase.UpperFirstChar:
                    char[] a = s.ToCharArray();
                    for (int i = 0; i < a.Length; i++)
                        a[i] = i == 0 || !char.IsLetter(a[i - 1]) ? char.ToUpperInvariant(a[i]) : char.ToLowerInvariant(a[i]);
                    return new string(a);
            }
            return s;
        }

        static string Decode(string s, FontIndex f)
        {
            switch (f)
            {
                case FontIndex.UNI:
                case FontIndex.SIGN: return s;
                case FontIndex.UTH: return s.Normalize(NormalizationForm.FormC);
                case FontIndex.UTF: return DecodeUtf8(s);
                case FontIndex.NCR: return Ncr.Replace(s, m => FromCode(m, int.Parse(m.Groups[1].Value)));
                case FontIndex.NCRHex: return NcrHex.Replace(s, m => FromCode(m, int.Parse(m.Groups[1].Value, NumberStyles.HexNumber)));
                case FontIndex.UNIC: return CString.Replace(s, m => FromCode(m, int.Parse(m.Groups[1].Value, NumberStyles.HexNumber)));
            }
            Table t = Tables[f];
            StringBuilder r = new StringBuilder(s.Length);
            for (int i = 0; i < s.Length; )
            {
                int n = Math.Min(t.Max, s.Length - i);
                char c = '\0';
                while (n > 0 && !t.Dec.TryGetValue(s.Substring(i, n), out c)) n--;
                if (n == 0) { r.Append(s[i]); i++; }
                else { r.Append(c); i += n; }
            }
            return r.ToString();
        }

        static string FromCode(Match m, int code)
        {
            return code > 0 && code <= 0x10FFFF && (code < 0xD800 || code > 0xDFFF) ? char.ConvertFromUtf32(code) : m.Value;
        }

        static string Encode(string u, FontIndex f)
        {
            StringBuilder r = new StringBuilder(u.Length * 2);
            Table t = null;
            Tables.TryGetValue(f, out t);
            foreach (char c in u)
            {
                string v;
                if (c < 128 || f == FontIndex.UNI) r.Append(c);
                else if (t != null) r.Append(t.Enc.TryGetValue(c, out v) ? v : c.ToString());
                else if (f == FontIndex.NCR) r.Append("&#").Append((int)c).Append(';');
                else if (f == FontIndex.NCRHex) r.Append("&#x").Append(((int)c).ToString("X")).Append(';');
                else if (f == FontIndex.UNIC) r.Append("\\x").Append(((int)c).ToString("X4"));
                else if (f == FontIndex.UTF)
                    foreach (byte b in Encoding.UTF8.GetBytes(c.ToString())) r.Append(ByteChar(b));
                else r.Append(c);
            }
            return r.ToString();
        }

        static char ByteChar(byte b) { return b >= 0x80 && b < 0xA0 ? Cp1252[b - 0x80] : (char)b; }

        static int CharByte(char c)
        {
            int i = Cp1252.IndexOf(c);
            return i >= 0 ? 0x80 + i : c < 0x80 || (c >= 0xA0 && c <= 0xFF) ? c : -1;
        }

        /// <summary>Đọc các dãy byte UTF-8 hợp lệ trong chuỗi; các ký tự khác giữ nguyên.</summary>
        static string DecodeUtf8(string s)
        {
            StringBuilder r = new StringBuilder(s.Length);
            for (int i = 0; i < s.Length; i++)
            {
                int b = CharByte(s[i]), n = b >= 0xF0 && b <= 0xF4 ? 3 : b >= 0xE0 && b <= 0xEF ? 2 : b >= 0xC2 && b <= 0xDF ? 1 : 0;
                byte[] seq = new byte[n + 1];
                bool ok = n > 0 && i + n < s.Length;
                for (int k = 0; ok && k <= n; k++)
                {
                    int x = CharByte(s[i + k]);
                    ok = k == 0 || (x >= 0x80 && x <= 0xBF);
                    seq[k] = (byte)x;
                }
                string d = ok ? Encoding.UTF8.GetString(seq) : null;
                if (d != null && d.IndexOf('\uFFFD') < 0) { r.Append(d); i += n; }
                else r.Append(s[i]);
            }
            return r.ToString();
        }
    }
}
