/*
 * Describes one demo entry read from XML. A static factory picks the concrete demo type from the
 * node's type name, and the overrides here fill the fields shared by all demos. Plain values come
 * through LoadProperty and localized ones through LoadLProperty. Some element names (Group,
 * CSSolutionTitle, VBSolutionTitle) feed both, giving a plain ...NL string and a localized
 * LString. After loading, LoadDefaults derives Color from the group while it is still "Auto".
 * Product path and special data are not read here; other code attaches them through the internal
 * get/set pairs.
 */
using DevExpress.DemoData.Helpers;
using DevExpress.DemoData.Utils;
using System;
using System.Xml;

namespace DevExpress.DemoData.DataClasses {
    public abstract class Demo : DataNode {
        const string DefaultCSSolutionTitle = "C#";
        const string DefaultVBSolutionTitle = "VB";
        /// <summary>
        /// These defaults hold for any property the XML leaves out: full offline and online
        /// availability, empty paths, "C#"/"VB" solution titles in both plain and localized form,
        /// and the "Auto" color that LoadDefaults may replace. Group and GroupNL get no default and
        /// stay null.
        /// </summary>
        public Demo() {
            OfflineAvailability = DemoOfflineAvailability.Full;
            OnlineAvailability = DemoOnlineAvailability.Full;
            DemoStatus = DemoStatus.None;
            CSSolutionPath = String.Empty;	
            VBSolutionPath = string.Empty;	
            CSSolutionTitleNL = DefaultCSSolutionTitle;
            VBSolutionTitleNL = DefaultVBSolutionTitle;
            CSSolutionTitle = LString.Get(l => DefaultCSSolutionTitle);
            VBSolutionTitle = LString.Get(l => DefaultVBSolutionTitle);
            CheckExistence = false;
            ShowInDemoCenter = false;
            ShowInDemoCenterPosition = 0;
            ShowInDemoCenterTitle = LString.Empty;
            Title = LString.Empty;
            Description = LString.Empty;
            ShortDescription = LString.Empty;
            Color = "Auto";
        }
        public DemoOfflineAvailability OfflineAvailability { get; set; }
        public DemoOnlineAvailability OnlineAvailability { get; set; }
        public DemoStatus DemoStatus { get; set; }
        public LString Title { get; set; }
        public String GroupNL { get; set; }
        public LString Group { get; set; }
        public LString Description { get; set; }
        public LString ShortDescription { get; set; }
        public String CSSolutionPath { get; set; }			
        public String VBSolutionPath { get; set; }			
        public String Color { get; set; }
        public String CSSolutionTitleNL { get; set; }
        public String VBSolutionTitleNL { get; set; }
        public LString CSSolutionTitle { get; set; }
        public LString VBSolutionTitle { get; set; }
        public bool CheckExistence { get; set; }
        public bool ShowInDemoCenter { get; set; }
        public int ShowInDemoCenterPosition { get; set; }		
        public LString ShowInDemoCenterTitle { get; set; }

        /// <summary>
        /// No XML element maps to this; it is attached after loading through SetProductPath.
        /// </summary>
        string productPath;
        internal string GetProductPath() {
            return productPath;
        }		
        internal void SetProductPath(string value) {
            productPath = value;
        }

        /// <summary>
        /// This is held the same way as productPath and stays null until SetSpecialData is called.
        /// </summary>
        DemoSpecialData specialData;
        internal DemoSpecialData GetSpecialData() {
            return specialData;
        }
        internal void SetSpecialData(DemoSpecialData value) {
            specialData = value;
        }

        /// <summary>
        /// Dispatches on the node's type name, not its element name, to the matching subclass
        /// loader. Any other type name yields null rather than an exception.
        /// </summary>
        public static Demo LoadDemo(XmlNode xml) {
            string className = XmlData.GetType(xml);
            if (className == "WinDemo") return WinDemo.LoadWinDemo(xml);
            if (className == "AspDemo") return AspDemo.LoadAspDemo(xml);
            if (className == "XpfDemo") return XpfDemo.LoadXpfDemo(xml);
            if (className == "XafDemo") return XafDemo.LoadXafDemo(xml);
            if (className == "SimpleSLDemo") return SimpleSLDemo.LoadSimpleSLDemo(xml);
            if (className == "SimpleWinDemo") return SimpleWinDemo.LoadSimpleWinDemo(xml);
            if (className == "SimpleTutorialDemo") return SimpleTutorialDemo.LoadSimpleTutorialDemo(xml);
            return null;
        }
        /// <summary>
        /// Accepts a node that any base class already accepts, or one whose element name is Demo.
        /// </summary>
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml)) return true;
            return XmlData.GetName(xml) == "Demo";
        }
        /// <summary>
        /// Each branch matches one element name and returns, so a node sets at most one property.
        /// Group, CSSolutionTitle and VBSolutionTitle land in the plain ...NL strings here, while
        /// LoadLProperty reads the same elements into their localized counterparts.
        /// </summary>
        protected override void LoadProperty(XmlNode node) {
            base.LoadProperty(node);
            if(XmlData.GetName(node) == "OfflineAvailability") {
                OfflineAvailability = XmlData.LoadEnum<DemoOfflineAvailability>(node);
                return;
            }
            if(XmlData.GetName(node) == "Group") {
                GroupNL = XmlData.LoadString(node);
                return;
            }
            if(XmlData.GetName(node) == "OnlineAvailability") {
                OnlineAvailability = XmlData.LoadEnum<DemoOnlineAvailability>(node);
                return;
            }
            if(XmlData.GetName(node) == "DemoStatus") {
                DemoStatus = XmlData.LoadEnum<DemoStatus>(node);
                return;
            }
            if(XmlData.GetName(node) == "CSSolutionPath") {
                CSSolutionPath = XmlData.LoadString(node);
                return;
            }
            if(XmlData.GetName(node) == "VBSolutionPath") {
                VBSolutionPath = XmlData.LoadString(node);
                return;
            }
            if(XmlData.GetName(node) == "CheckExistence") {
                CheckExistence = XmlData.LoadBool(node);
                return;
            }
            if(XmlData.GetName(node) == "ShowInDemoCenter") {
                ShowInDemoCenter = XmlData.LoadBool(node);
                return;
            }
            if(XmlData.GetName(node) == "ShowInDemoCenterPosition") {
                ShowInDemoCenterPosition = XmlData.LoadInt(node);
                return;
            }
            if(XmlData.GetName(node) == "ShowInDemoCenterTitle") {
                ShowInDemoCenterTitle = LoadLString(node, Path);
                return;
            }
            if(XmlData.GetName(node) == "Color") {
                Color = XmlData.LoadString(node);
                return;
            }
            if(XmlData.GetName(node) == "CSSolutionTitle") {
                CSSolutionTitleNL = XmlData.LoadString(node);
                return;
            }
            if(XmlData.GetName(node) == "VBSolutionTitle") {
                VBSolutionTitleNL = XmlData.LoadString(node);
                return;
            }
        }
        /// <summary>
        /// Replaces only the untouched "Auto" color: with GroupNL "Grid" the color becomes "Group:
        /// Grid". An explicit Color from XML, or a null or empty GroupNL, leaves the color as it
        /// is.
        /// </summary>
        protected override void LoadDefaults() {
            base.LoadDefaults();
            if(Color == "Auto" && !String.IsNullOrEmpty(GroupNL)) Color = "Group: " + GroupNL;
        }
        /// <summary>
        /// Localized strings are loaded with Path as the second argument. An element not listed
        /// here leaves its property at the constructor default.
        /// </summary>
        protected override void LoadLProperty(XmlNode node) {
            base.LoadLProperty(node);
            if(XmlData.GetName(node) == "CSSolutionTitle") {
                CSSolutionTitle = LoadLString(node, Path);
                return;
            }
            if(XmlData.GetName(node) == "Title") {
                Title = LoadLString(node, Path);
                return;
            }
            if(XmlData.GetName(node) == "Group") {
                Group = LoadLString(node, Path);
                return;
            }
            if(XmlData.GetName(node) == "VBSolutionTitle") {
                VBSolutionTitle = LoadLString(node, Path);
                return;
            }
            if(XmlData.GetName(node) == "Description") {
                Description = LoadLString(node, Path);
                return;
            }
            if(XmlData.GetName(node) == "ShortDescription") {
                ShortDescription = LoadLString(node, Path);
                return;
            }
        }
    }
}
