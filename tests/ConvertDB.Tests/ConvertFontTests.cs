using System;
using System.Collections.Generic;
using System.Windows.Forms;
using ConvertDB.Common;
using ConvertDB.vnConvert;
using Xunit;

namespace ConvertDB.Tests
{
    public class ConvertFontTests
    {
        internal const string Sentence = "Tiếng Việt có dấu: Đường phố Hà Nội, người Nguyễn quốc gì ỷ";

        static readonly FontIndex[] Families = { FontIndex.UNI, FontIndex.VNI, FontIndex.TCV, FontIndex.UTH, FontIndex.UTF,
            FontIndex.NCR, FontIndex.CP1258, FontIndex.VWX, FontIndex.VWF, FontIndex.VISCII, FontIndex.VPS,
            FontIndex.BKHCM2, FontIndex.BKHCM1, FontIndex.NCRHex, FontIndex.UNIC, FontIndex.VIQR };

        internal static string To(FontIndex f, string s = Sentence, FontCase c = FontCase.Normal)
        {
            ConvertFont cf = new ConvertFont();
            cf.CharCase = c;
            cf.Convert(ref s, FontIndex.UNI, f);
            return s;
        }

        public static IEnumerable<object[]> Pairs()
        {
            foreach (FontIndex a in Families)
                foreach (FontIndex b in Families)
                    if (a != b) yield return new object[] { a, b };
        }

        public static IEnumerable<object[]> Each()
        {
            foreach (FontIndex f in Families) yield return new object[] { f };
        }

        [Theory]
        [MemberData(nameof(Pairs))]
        public void ConvertsBetweenEachPairAndBack(FontIndex a, FontIndex b)
        {
            ConvertFont cf = new ConvertFont();
            string s = To(a);
            Assert.True(cf.Convert(ref s, a, b));
            Assert.Equal(To(b), s);
            Assert.True(cf.Convert(ref s, b, a));
            Assert.Equal(To(a), s);
        }

        [Fact]
        public void WritesThePublishedForms()
        {
            Assert.Equal("TiÕng ViÖt cã dÊu: §\u00ADêng phè Hµ Néi", To(FontIndex.TCV, "Tiếng Việt có dấu: Đường phố Hà Nội"));
            Assert.Equal("Tieáng Vieät coù daáu: Ñöôøng phoá Haø Noäi", To(FontIndex.VNI, "Tiếng Việt có dấu: Đường phố Hà Nội"));
            Assert.Equal("Tiáº¿ng Viá»‡t", To(FontIndex.UTF, "Tiếng Việt"));
            Assert.Equal("Ti&#7871;ng Vi&#x1EC7;t", To(FontIndex.NCR, "Tiếng") + " " + To(FontIndex.NCRHex, "Việt"));
            Assert.Equal("Tie^'ng Vie^.t DDa(ng", To(FontIndex.VIQR, "Tiếng Việt Đăng"));
            Assert.Equal("Ti\\x1EBFng", To(FontIndex.UNIC, "Tiếng"));
            Assert.Equal("Tieng Viet co dau: Duong pho Ha Noi", To(FontIndex.SIGN, "Tiếng Việt có dấu: Đường phố Hà Nội"));
            Assert.Equal("Tie\u0302\u0301ng", To(FontIndex.UTH, "Tiếng").Normalize(System.Text.NormalizationForm.FormD));
            Assert.Equal("Tiªng Vi®t", To(FontIndex.VISCII, "Tiếng Việt"));
        }

        [Fact]
        public void AppliesTheCaseOption()
        {
            Assert.Equal("TIẾNG VIỆT ĐẸP", To(FontIndex.UNI, "Tiếng việt đẹp", FontCase.Upper));
            Assert.Equal("tiếng việt đẹp", To(FontIndex.UNI, "TIẾNG Việt ĐẸP", FontCase.Lower));
            Assert.Equal("Tiếng Việt Đẹp", To(FontIndex.UNI, "tiẾNG việt đẹp", FontCase.UpperFirstChar));
            // TCVN3 has no toned capitals: they share the lower case codes and read back lower case.
            Assert.Equal("TIÕNG", To(FontIndex.TCV, "tiếng", FontCase.Upper));
        }

        [Fact]
        public void ReportsNoChangeWhenNothingChanges()
        {
            ConvertFont cf = new ConvertFont();
            string s = "Cty CPTM WeldaLix 2024";
            Assert.False(cf.Convert(ref s, FontIndex.TCV, FontIndex.UNI));
            Assert.Equal("Cty CPTM WeldaLix 2024", s);
            s = Sentence;
            Assert.False(cf.Convert(ref s, FontIndex.UNI, FontIndex.UNI));
            s = null;
            Assert.False(cf.Convert(ref s, FontIndex.VNI, FontIndex.UNI));
            s = "abc";
            Assert.False(cf.Convert(ref s, FontIndex.Unknow, FontIndex.VNI));
        }

        [Theory]
        [MemberData(nameof(Each))]
        public void DetectsEachFamily(FontIndex f)
        {
            Assert.Equal(f, ConvertFont.Detect(To(f)));
            ConvertFont cf = new ConvertFont();
            string s = To(f);
            Assert.Equal(f != FontIndex.UNI, cf.Convert(ref s, FontIndex.Unknow, FontIndex.UNI));
            Assert.Equal(Sentence, s);
        }

        [Fact]
        public void DetectsNothingInPlainOrEmptyText()
        {
            Assert.Equal(FontIndex.Unknow, ConvertFont.Detect("Cty CPTM WeldaLix, 12 Hoa Mai"));
            Assert.Equal(FontIndex.Empty, ConvertFont.Detect(""));
        }

        [Fact]
        public void UnicodeTextWithADashIsNoneOfTheEightBitEncodings()
        {
            string s = "Phiếu nhập kho số 12 – ngày 5";
            Assert.Equal(FontIndex.UNI, ConvertFont.Detect(s));
            Assert.False(new ConvertFont().Convert(ref s, FontIndex.Unknow, FontIndex.UNI));
        }

        [Fact]
        public void ConvertsAndDetectsTheClipboard()
        {
            Clipboard.SetText(To(FontIndex.TCV));
            Assert.Equal((int)FontIndex.TCV, CClipboard.FontInClipboard());
            ConvertInfo cv = new ConvertInfo();
            cv.MaNguon = FontIndex.TCV;
            cv.MaDich = FontIndex.UNI;
            Assert.Equal(ClipboardType.Text, new CClipboard(cv).ConvertClipboard());
            Assert.Equal(Sentence, Clipboard.GetText());
            Clipboard.Clear();
            Assert.Equal((int)FontIndex.Empty, CClipboard.FontInClipboard());
            Assert.Equal(ClipboardType.Unknow, new CClipboard(cv).ConvertClipboard());
        }
    }
}
