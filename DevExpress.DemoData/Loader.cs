/*
 * Loads demo catalogue data (languages, settings, platforms, products and demos) from XML
 * resources in a configurable assembly, and builds resource URIs for images and XAML content. The
 * four top-level collections are cached in static fields. Each is created on first read under its
 * own lock, and ClearAndSetDataRoot resets them. Every lookup builds a relative path, prefixes
 * DataRoot and resolves it through GetUri against DemoDataAssembly. XmlData receives a delegate
 * taking a nullable Language, and the private GetStream overload maps it to either the neutral
 * file or a file named with the language's ISO name.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using DevExpress.DemoData.DataClasses;
using DevExpress.DemoData.Helpers;

namespace DevExpress.DemoData {
    public static class Loader {
        /// <summary>
        /// GetStream never looks for a localized copy of this file, so reading SupportedLanguages
        /// inside the localized branch cannot re-enter its own loading.
        /// </summary>
        const string DemoDataMainFile = "SupportedLanguages.xml";
        /// <summary>
        /// Prefix for every resource path built in GetUri; it stays empty until ClearAndSetDataRoot
        /// sets it, so until then paths are used as given.
        /// </summary>
        static string DataRoot = string.Empty;
        static object supportedLanguagesLock = new object();
        static Settings settings;
        static List<Language> supportedLanguages;
        static object settingsLock = new object();
        static List<Platform> platforms;
        static object platformsLock = new object();
        static List<Product> products;
        static object productsLock = new object();
        static Assembly demoDataAssembly;
        static string rootUrl;
        /// <summary>
        /// This is read from the current thread's UI culture on each access, so the result can
        /// differ between threads.
        /// </summary>
        public static bool IsJapanese { get { return Thread.CurrentThread.CurrentUICulture.LCID == 1041; } }
        /// <summary>
        /// Runs once, before the first use of Loader: it picks the localized-string language from
        /// the UI culture, then overrides it when IsJapanese holds.
        /// </summary>
        static Loader() {
            LString.CurrentLanguage = LanguageHelper.GetLanguageFromCulture(CultureInfo.CurrentUICulture);
            if(IsJapanese) {
                LString.CurrentLanguage = Language.Japan;
            }
        }
        public static Assembly DemoDataAssembly {
            get { return demoDataAssembly; }
            set { demoDataAssembly = value; }
        }
        /// <summary>
        /// Computed on the first read and kept afterwards; unlike the collections below, this
        /// getter takes no lock.
        /// </summary>
        public static string RootUrl {
            get {
                if(rootUrl == null)
                    rootUrl = BrowserHelper.GetRootUrl("WPF");
                return rootUrl;
            }
        }
        /// <summary>
        /// The collection properties share this pattern: the lock makes the first reader load, and
        /// every later reader on any thread gets the same cached list until ClearAndSetDataRoot
        /// nulls it.
        /// </summary>
        public static List<Language> SupportedLanguages {
            get {
                lock(supportedLanguagesLock) {
                    if(supportedLanguages == null) {
                        supportedLanguages = XmlData.GetList<Language>(l => GetStream(l, DemoDataMainFile), XmlData.LoadEnum<Language>);
                    }
                    return supportedLanguages;
                }
            }
        }
        public static Settings Settings {
            get {
                lock(settingsLock) {
                    if(settings == null) {
                        settings = XmlData.GetObject<Settings>(l => GetStream(l, "Settings.xml"), Settings.LoadSettings);
                    }
                    return settings;
                }
            }
        }
        public static List<Platform> Platforms {
            get {
                lock(platformsLock) {
                    if(platforms == null) {
                        platforms = XmlData.GetList<Platform>(l => GetStream(l, "Platforms.xml"), Platform.LoadPlatform);
                    }
                    return platforms;
                }
            }
        }
        public static List<Product> Products {
            get {
                lock(productsLock) {
                    if(products == null) {
                        products = XmlData.GetList<Product>(l => GetStream(l, "Products.xml"), Product.LoadProduct);
                    }
                    return products;
                }
            }
        }
        /// <summary>
        /// Not cached, so each call reads the file again; for example, productPath Grid reads
        /// Products/Grid.Demos.xml.
        /// </summary>
        internal static List<Demo> GetDemos(string productPath) {
            return XmlData.GetList<Demo>(l => GetStream(l, string.Format("Products/{0}.Demos.xml", productPath)), Demo.LoadDemo);
        }
        /// <summary>
        /// Special data sits in a folder named after the product, not under Products/; for example,
        /// productPath Grid and demo path Charting give Grid/Charting.xml.
        /// </summary>
        internal static DemoSpecialData GetSpecialData(string productPath, Demo demo) {
            return XmlData.GetObject<DemoSpecialData>(l => GetStream(l, string.Format("{0}/{1}.xml", productPath, demo.Path)), DemoSpecialData.LoadDemoSpecialData);
        }
        /// <summary>
        /// The enum name of imageType becomes part of the file name, and the platform suffix is
        /// appended for every image type.
        /// </summary>
        internal static GeneralizedUri GetPlatformImage(Platform platform, DataNodeImageType imageType) {
            return GetUri(string.Format("Platforms/{0}.{1}{2}.png", platform.Path, imageType, platform.Suffix), false);
        }
        internal static GeneralizedUri GetProductImage(Product product, DataNodeImageType imageType) {
            // Only the two screenshot types take the product suffix; all other types share one
            // file across suffixes.
            bool useSuffix = imageType == DataNodeImageType.Screenshot || imageType == DataNodeImageType.SmallScreenshot;
            return GetUri(string.Format("Products/{0}.{1}{2}.png", product.Path, imageType, useSuffix ? product.Suffix : string.Empty), false);
        }
        internal static GeneralizedUri GetDemoImage(string productPath, Demo demo, DataNodeImageType imageType) {
            return GetUri(string.Format("{0}/{1}.{2}.png", productPath, demo.Path, imageType), false);
        }
        internal static GeneralizedUri GetDemoSubnodeImage(string productPath, Demo demo, DemoSpecialData data, object subnode, DataNodeImageType imageType) {
            // DemoSpecialData maps the subnode to a folder path under the demo's own folder.
            string path = data.GetSubnodePath(subnode);
            return GetUri(string.Format("{0}/{1}/{2}.{3}.png", productPath, demo.Path, path, imageType), false);
        }
        internal static List<Demo> GetFeaturedDemos(Platform platform) {
            return XmlData.GetList<Demo>(l => GetStream(l, string.Format("Platforms/{0}.HighlightedDemos{1}.xml", platform.Path, platform.Suffix)), Demo.LoadDemo);
        }
        /// <summary>
        /// Falls back to Platforms/Default.MainContent.xaml when GetStream finds no
        /// platform-specific file.
        /// </summary>
        internal static string GetPlatformMainContent(Platform platform) {
            Stream platformFile = GetStream(string.Format("Platforms/{0}.MainContent{1}.xaml", platform.Path, platform.Suffix));
            if(platformFile == null)
                platformFile = GetStream("Platforms/Default.MainContent.xaml");
            return StreamHelper.ReadToEndNoClose(platformFile);
        }
        /// <summary>
        /// Applies the same fallback as the platform version, using the product path and suffix
        /// under Products/.
        /// </summary>
        internal static string GetProductMainContent(Product product) {
            Stream platformFile = GetStream(string.Format("Products/{0}.MainContent{1}.xaml", product.Path, product.Suffix));
            if(platformFile == null)
                platformFile = GetStream("Products/Default.MainContent.xaml");
            return StreamHelper.ReadToEndNoClose(platformFile);
        }
        /// <summary>
        /// Without DemoDataAssembly no URI is built and null is returned; otherwise DataRoot is
        /// prepended and the resource URI string is wrapped in a GeneralizedUri.
        /// </summary>
        internal static GeneralizedUri GetUri(string path, bool useSimpleUri) {
            string uriString;
            if(DemoDataAssembly != null)
                uriString = ResourceUri.GetUriString(DemoDataAssembly, DataRoot + path, true);
            else
                return null;
            return GeneralizedUri.GetUri(uriString);
        }
        private static Stream GetStream(string path) {
            Stream result = GetUri(path, false).Stream;
            // Rewinds the stream so that readers start at its beginning, whatever its current
            // position.
            if(result != null)
                result.Seek(0, SeekOrigin.Begin);
            return result;
        }
        private static Stream GetStream(Language? languageOrNull, string path) {
            // A null language asks for the neutral file.
            if(!languageOrNull.HasValue) {
                return GetStream(path);
            } else {
                if(path == DemoDataMainFile)
                    return null;
                Language language = languageOrNull.Value;
                // Unknown or unsupported languages have no localized file, and the null result
                // tells the caller that none exists.
                if(language == Language.Unknown || !SupportedLanguages.Contains(language))
                    return null;
                // Inserts the ISO name before the extension; for a language whose ISO name is xx,
                // Products.xml becomes Products.xx.xml.
                return GetStream(path.Replace(".xml", "." + LanguageHelper.GetISONameFromLanguage(language) + ".xml"));
            }
        }
        /// <summary>
        /// Holds every cache lock so that no getter can be mid-load while the caches are cleared
        /// and DataRoot changes; the next read of each property then reloads from the new root.
        /// </summary>
        public static void ClearAndSetDataRoot(string dataRoot) {
            lock(supportedLanguagesLock) {
                lock(settingsLock) {
                    lock(platformsLock) {
                        lock(productsLock) {
                            lock(settingsLock) {
                                supportedLanguages = null;
                                settings = null;
                                platforms = null;
                                products = null;
                                products = null;
                                DataRoot = dataRoot;
                            }
                        }
                    }
                }
            }
        }
    }
}
