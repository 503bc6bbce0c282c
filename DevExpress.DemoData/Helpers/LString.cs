using System;
using System.Globalization;
using System.Net;
using System.Text.RegularExpressions;

namespace DevExpress.DemoData.Helpers {
    public enum Language { Unknown, English, Japan }
    public enum ErrorMessageInfoKind { Error, Warning }
    public enum DataNodeImageType { Icon, Screenshot, SmallScreenshot }
    [Flags]
    public enum XpfPlatformSupport { None = 0, Wpf = 1, SL = 2, All = 3 }
    public enum LinkType { Documentation, DynamicLink }

    public static class LanguageHelper {
        public static Language GetLanguageFromCulture(CultureInfo culture) {
            switch(culture.TwoLetterISOLanguageName) {
                case "en": return Language.English;
                case "ja": return Language.Japan;
                default: return Language.Unknown;
            }
        }
        public static string GetISONameFromLanguage(Language language) {
            return language == Language.Japan ? "ja" : language == Language.English ? "en" : string.Empty;
        }
    }

    /// <summary>
    /// A text resolved per language when read; ToString gives it in CurrentLanguage.
    /// </summary>
    public sealed class LString {
        public static Language CurrentLanguage { get; set; }
        public static readonly LString Empty = Get(l => string.Empty);
        readonly Func<Language, string> get;
        LString(Func<Language, string> get) { this.get = get; }
        public static LString Get(Func<Language, string> get) { return new LString(get); }
        public string this[Language language] { get { return get(language); } }
        public override string ToString() { return get(CurrentLanguage); }
        public static LString Format(LString format, params string[] parameters) {
            return Get(l => string.Format(format[l], parameters));
        }
        /// <summary>Turns HTML markup into plain text: line breaks stay, tags go, entities are decoded.</summary>
        public static LString ConvertHTML(LString html) {
            return Get(l => WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(html[l], @"<br\s*/?>", Environment.NewLine, RegexOptions.IgnoreCase), "<[^>]*>", string.Empty)));
        }
    }

    public static class EnvironmentHelper {
        /// <summary>This library runs on the desktop framework, never inside Silverlight.</summary>
        public static bool IsSL { get { return false; } }
    }
}
