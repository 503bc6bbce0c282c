/*
 * Turns XML elements into data objects with per-language text. GetObject and GetList open the
 * default-language stream through XmlDocumentLocals, which parses and registers the document, then
 * pass its last child to a loader. The registration lets LoadXml find, from a node's owner
 * document, the stream factory for other languages. LoadXml walks every attribute and child twice:
 * first LoadProperty for plain values, then, after LoadDefaults, LoadLProperty for localized ones,
 * whose owner keys may depend on first-pass values. A localized string falls back to the node's
 * own text when no translation is found.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Xml;
using System.Xml.Serialization;
using DevExpress.DemoData.Helpers;

namespace DevExpress.DemoData.DataClasses {
    public abstract class XmlData {

        public const Language DefaultLanguage = Language.English;

        public static XmlDocument GetOwnerDocument(XmlNode node) {
            return node.OwnerDocument;
        }
        /// <summary>
        /// Ampersands go through XmlPreprocessor.FixAmpersands before parsing; XmlDocument.LoadXml
        /// throws XmlException on text that is still malformed.
        /// </summary>
        public static XmlDocument LoadXmlDocument(Stream stream) {
            string text = XmlPreprocessor.FixAmpersands(stream);
            XmlDocument result = new XmlDocument();
            result.LoadXml(text);
            return result;
        }
        public static XmlNode GetLastChild(XmlDocument node) {
            return node.LastChild;
        }
        public static string GetInnerText(XmlNode node) {
            return node.InnerText;
        }
        
        /// <summary>
        /// Returns the value of the first attribute whose lowercased name is xsi:type, else the
        /// node's own name; &lt;Item xsi:type="Video"&gt; gives "Video", while a plain &lt;Item&gt;
        /// gives "Item".
        /// </summary>
        public static string GetType(XmlNode node) {
            XmlAttribute attribute = null;
            if (node.Attributes != null)
                foreach (XmlAttribute attr in node.Attributes)
                    if (attr.Name.ToLowerInvariant() == "xsi:type") {
                        attribute = attr;
                        break;
                    }
            if (attribute != null) return attribute.Value;
            return node.Name;
        }

        public static string GetName(XmlNode node) {
            return node.Name;
        }

        public static bool HasAttributes(XmlNode node) {
            return node.Attributes != null;
        }

        public static IEnumerable GetAttributes(XmlNode node) {
            return node.Attributes;
        }
        public static bool HasChildNodes(XmlNode node) {
            return node.ChildNodes != null;
        }
        public static IEnumerable GetChildNodes(XmlNode node) {
            return node.ChildNodes;
        }
        /// <summary>
        /// Passing null to getStream asks for the default-language stream, and a null stream yields
        /// default(T). The document is registered only inside the using block, so load must call
        /// LoadXml there for LoadXml to find its locals.
        /// </summary>
        public static T GetObject<T>(Func<Language?, Stream> getStream, Func<XmlNode, T> load) {
            var locals = XmlDocumentLocals.Get(getStream);
            if (locals == null) return default(T);
            using (locals) {
                return load(GetLastChild(locals.Document));
            }
        }
        /// <summary>
        /// Works like GetObject but loads each child of the root; with no stream the result is an
        /// empty list, not null.
        /// </summary>
        public static List<T> GetList<T>(Func<Language?, Stream> getStream, Func<XmlNode, T> loadItem) {
            var locals = XmlDocumentLocals.Get(getStream);
            if (locals == null) return new List<T>();
            using (locals) {
                return LoadList<T>(GetLastChild(locals.Document), loadItem);
            }
        }
        /// <summary>
        /// A loader can reject a child by returning null, and that child is skipped; for value
        /// types the check never drops anything.
        /// </summary>
        public static List<T> LoadList<T>(XmlNode node, Func<XmlNode, T> loadItem) {
            var result = new List<T>();
            foreach (XmlNode n in GetChildNodes(node)) {
                var item = loadItem(n);
                if (item != null)
                    result.Add(item);
            }
            return result;
        }
        public static string LoadString(XmlNode node) {
            return GetInnerText(node);
        }
        /// <summary>
        /// Enum.Parse is case-sensitive here and throws ArgumentException on an unknown name.
        /// </summary>
        public static T LoadEnum<T>(XmlNode node) {
            return (T)Enum.Parse(typeof(T), LoadString(node), false);
        }
        /// <summary>
        /// These parsers throw FormatException on malformed text; LoadInt, LoadDouble and LoadLong
        /// read numbers in the current culture.
        /// </summary>
        public static bool LoadBool(XmlNode node) {
            return Boolean.Parse(LoadString(node));
        }
        public static int LoadInt(XmlNode node) {
            return Int32.Parse(LoadString(node));
        }
        public static double LoadDouble(XmlNode node) {
            return Double.Parse(LoadString(node));
        }
        public static long LoadLong(XmlNode node) {
            return Int64.Parse(LoadString(node));
        }

        /// <summary>
        /// Set by LoadXml from the owner document's registration. GetLocalizedString reads it for
        /// every non-default language, and it keeps the stream factory reachable after the document
        /// is unregistered.
        /// </summary>
        XmlDocumentLocals locals;
        /// <summary>
        /// Returns false without changing the object when the element name is rejected. The
        /// localized pass runs after the whole plain pass and LoadDefaults, so overrides can build
        /// owner keys from Path, Suffix or defaults; merging the passes would make GetID() read
        /// values not yet loaded.
        /// </summary>
        public bool LoadXml(XmlNode xml) {
            if (!IsValidXml(xml)) return false;
            locals = XmlDocumentLocals.GetDocumentLocals(GetOwnerDocument(xml));
            if (HasAttributes(xml)) {
                foreach (XmlAttribute a in GetAttributes(xml)) {
                    LoadProperty(a);
                }
            }
            if (HasChildNodes(xml)) {
                foreach (XmlNode n in GetChildNodes(xml)) {
                    LoadProperty(n);
                }
            }
            LoadDefaults();
            if (HasAttributes(xml)) {
                foreach (XmlAttribute a in GetAttributes(xml)) {
                    LoadLProperty(a);
                }
            }
            if (HasChildNodes(xml)) {
                foreach (XmlNode n in GetChildNodes(xml)) {
                    LoadLProperty(n);
                }
            }
            return true;
        }

        /// <summary>
        /// Derived types call this first and add their own element name, so each of them also
        /// accepts an element named XmlData.
        /// </summary>
        protected virtual bool IsValidXml(XmlNode xml) {
            return GetName(xml) == "XmlData";
        }
        
        protected virtual void LoadProperty(XmlNode node) { }
        
        protected virtual void LoadDefaults() { }
        
        protected virtual void LoadLProperty(XmlNode node) { }

        /// <summary>
        /// The node text is the default-language value and the fallback; the owner and node name
        /// captured here form the lookup key whenever LString asks for a language.
        /// </summary>
        protected LString LoadLString(XmlNode node, string owner) {
            string defaultValue = LoadString(node);
            string nodeName = GetName(node);
            return LString.Get((Language l) =>
                GetLocalizedString(l, owner, nodeName, defaultValue)
            );
        }
        /// <summary>
        /// The default language returns the XML text directly. Any other language looks up
        /// owner+"+"+field in that language's dictionary, so owner "Win" and field "Title" read key
        /// "Win+Title". It falls back to the default text when there is no dictionary or no entry.
        /// </summary>
        string GetLocalizedString(Language language, string owner, string field, string defaultValue) {
            if (language == DefaultLanguage) return defaultValue;
            var current = locals.GetLocal(language);
            if (current == null) return defaultValue;
            var result = current.GetItem(owner, field);
            if (result != null) return result;
            return defaultValue;
        }
    }

    /// <summary>
    /// MvvmPageText, ScaffoldingPageText and OpenSolutionCaption are not initialized here, so they
    /// stay null when the XML lacks them; every other localized field starts empty.
    /// </summary>
    public sealed class Settings : XmlData {
        public Settings() {
            PlatformAboutLinkFormat = String.Empty;
            PlatformBuyNowLinkFormat = String.Empty;
            ProductDocumentationLinkFormat = string.Empty;
            ProductVideoLinkFormat = string.Empty;
            ProductWhatsNewLinkFormat = string.Empty;
            ProductLearnMoreLinkFormat = string.Empty;
            ClickOnceApplilcationName = String.Empty;

            GettingStartedLink = String.Empty;
            WhatsNewLink = String.Empty;
            BreakingChangesLink = String.Empty;
            KnownIssuesLink = String.Empty;

            OnlyOfflineMessage = LString.Empty;
            NotInstalledMessage = LString.Empty;
            OnlySolutionMessage = LString.Empty;
            FeaturedDemoNotFoundMessage = LString.Empty;

            GettingStarted = LString.Empty;
            GettingStartedWebPage = LString.Empty;
            DemoCenterVideo = String.Empty;
            DemoCenterVideoTitle = LString.Empty;
            LetsSeeWhatDevelops = LString.Empty;
            Copyright = LString.Empty;
            WhatsNew = LString.Empty;
            BreakingChanges = LString.Empty;
            KnownIssues = LString.Empty;

            DevExpressDemoCenterTitle = LString.Empty;
            ShowCasesTitle = LString.Empty;
            ProductDemosTitle = LString.Empty;

            Flags = new List<FlagCheckRule>();
            DemoCenterDemos = new List<DemoCenterDemo>();
        }

        public string PlatformAboutLinkFormat { get; set; }
        public string PlatformBuyNowLinkFormat { get; set; }
        public string ProductDocumentationLinkFormat { get; set; }
        public string ProductVideoLinkFormat { get; set; }
        public string ProductWhatsNewLinkFormat { get; set; }
        public string ProductLearnMoreLinkFormat { get; set; }

        public LString OnlyOfflineMessage { get; set; }
        public LString MvvmPageText { get; set; }
        public LString ScaffoldingPageText { get; set; }
        public LString NotInstalledMessage { get; set; }
        public LString OnlySolutionMessage { get; set; }
        public LString FeaturedDemoNotFoundMessage { get; set; }
        public string ClickOnceApplilcationName { get; set; }
        public LString GettingStarted { get; set; }
        public LString GettingStartedWebPage { get; set; }
        public LString LetsSeeWhatDevelops { get; set; }
        public LString Copyright { get; set; }
        public LString WhatsNew { get; set; }
        public LString BreakingChanges { get; set; }
        public LString KnownIssues { get; set; }

        public string GettingStartedLink { get; set; }
        public string WhatsNewLink { get; set; }
        public string BreakingChangesLink { get; set; }
        public string KnownIssuesLink { get; set; }

        public LString DevExpressDemoCenterTitle { get; set; }
        public LString ShowCasesTitle { get; set; }
        public LString ProductDemosTitle { get; set; }

        public LString OpenSolutionCaption { get; set; }
        public string DemoCenterVideo { get; set; }
        public LString DemoCenterVideoTitle { get; set; }
        public List<FlagCheckRule> Flags { get; set; }
        public List<DemoCenterDemo> DemoCenterDemos { get; set; }

        /// <summary>
        /// Built from Flags on the first GetFlag call and never rebuilt, so later changes to Flags
        /// are not seen.
        /// </summary>
        Dictionary<string, FlagCheckRule> flagsMap;
        /// <summary>
        /// Returns null for an unknown id; a duplicate FlagID in Flags makes the first call throw
        /// from Dictionary.Add.
        /// </summary>
        public FlagCheckRule GetFlag(string flagID) {
            if (flagsMap == null) {
                flagsMap = new Dictionary<string, FlagCheckRule>();
                foreach (FlagCheckRule a in Flags)
                    flagsMap.Add(a.FlagID, a);
            }
            FlagCheckRule result;
            if (!flagsMap.TryGetValue(flagID, out result)) return null;
            return result;
        }

        /// <summary>
        /// Null when the element is named neither Settings nor XmlData.
        /// </summary>
        public static Settings LoadSettings(XmlNode xml) {
            var result = new Settings();
            if (!result.LoadXml(xml)) return null;
            return result;
        }
        protected override bool IsValidXml(XmlNode xml) {
            if (base.IsValidXml(xml)) return true;
            return GetName(xml) == "Settings";
        }
        /// <summary>
        /// Flags and DemoCenterDemos replace their empty defaults, and LoadList drops items whose
        /// loader returns null.
        /// </summary>
        protected override void LoadProperty(XmlNode node) {
            base.LoadProperty(node);
            if (GetName(node) == "PlatformAboutLinkFormat") {
                this.PlatformAboutLinkFormat = LoadString(node);
            } else if (GetName(node) == "PlatformBuyNowLinkFormat") {
                this.PlatformBuyNowLinkFormat = LoadString(node);
            } else if (GetName(node) == "ProductDocumentationLinkFormat") {
                this.ProductDocumentationLinkFormat = LoadString(node);
            } else if (GetName(node) == "ProductVideoLinkFormat") {
                this.ProductVideoLinkFormat = LoadString(node);
            } else if (GetName(node) == "ProductWhatsNewLinkFormat") {
                this.ProductWhatsNewLinkFormat = LoadString(node);
            } else if (GetName(node) == "ProductLearnMoreLinkFormat") {
                this.ProductLearnMoreLinkFormat = LoadString(node);
            } else if (GetName(node) == "ClickOnceApplilcationName") {
                this.ClickOnceApplilcationName = LoadString(node);
            } else if (GetName(node) == "GettingStartedLink") {
                this.GettingStartedLink = LoadString(node);
            } else if (GetName(node) == "WhatsNewLink") {
                this.WhatsNewLink = LoadString(node);
            } else if (GetName(node) == "BreakingChangesLink") {
                this.BreakingChangesLink = LoadString(node);
            } else if (GetName(node) == "KnownIssuesLink") {
                this.KnownIssuesLink = LoadString(node);
            } else if (GetName(node) == "DemoCenterVideo") {
                this.DemoCenterVideo = LoadString(node);
            } else if (GetName(node) == "Flags") {
                this.Flags = LoadList<FlagCheckRule>(node, FlagCheckRule.LoadFlagCheckRule);
            } else if (GetName(node) == "DemoCenterDemos") {
                this.DemoCenterDemos = LoadList<DemoCenterDemo>(node, DemoCenterDemo.LoadDemoCenderDemo);
            }
        }
        protected override void LoadLProperty(XmlNode node) {
            base.LoadLProperty(node);
            if (GetName(node) == "OnlyOfflineMessage") {
                this.OnlyOfflineMessage = LoadLString(node, string.Empty);
            } else if (GetName(node) == "MvvmPageText") {
                this.MvvmPageText = LoadLString(node, string.Empty);
            } else if (GetName(node) == "ScaffoldingPageText") {
                this.ScaffoldingPageText = LoadLString(node, string.Empty);
            } else if (GetName(node) == "NotInstalledMessage") {
                this.NotInstalledMessage = LoadLString(node, string.Empty);
            } else if (GetName(node) == "OnlySolutionMessage") {
                this.OnlySolutionMessage = LoadLString(node, string.Empty);
            } else if (GetName(node) == "FeaturedDemoNotFoundMessage") {
                this.FeaturedDemoNotFoundMessage = LoadLString(node, string.Empty);
            } else if (GetName(node) == "GettingStarted") {
                this.GettingStarted = LoadLString(node, string.Empty);
            } else if (GetName(node) == "GettingStartedWebPage") {
                this.GettingStartedWebPage = LoadLString(node, string.Empty);
            } else if (GetName(node) == "DemoCenterVideoTitle") {
                this.DemoCenterVideoTitle = LoadLString(node, string.Empty);
            } else if (GetName(node) == "LetsSeeWhatDevelops") {
                this.LetsSeeWhatDevelops = LoadLString(node, string.Empty);
            } else if (GetName(node) == "Copyright") {
                this.Copyright = LoadLString(node, string.Empty);
            } else if (GetName(node) == "WhatsNew") {
                this.WhatsNew = LoadLString(node, string.Empty);
            } else if (GetName(node) == "BreakingChanges") {
                this.BreakingChanges = LoadLString(node, string.Empty);
            } else if (GetName(node) == "KnownIssues") {
                this.KnownIssues = LoadLString(node, string.Empty);
            } else if (GetName(node) == "DevExpressDemoCenterTitle") {
                this.DevExpressDemoCenterTitle = LoadLString(node, string.Empty);
            } else if (GetName(node) == "ShowCasesTitle") {
                this.ShowCasesTitle = LoadLString(node, string.Empty);
            } else if (GetName(node) == "ProductDemosTitle") {
                this.ProductDemosTitle = LoadLString(node, string.Empty);
            } else if (GetName(node) == "OpenSolutionCaption") {
                this.OpenSolutionCaption = LoadLString(node, string.Empty);
            }
        }
    }
}
