/*
 * Describes demo data nodes identified by a dotted id, and a platform record read from XML. An id
 * splits at its first dot into Path and Suffix. XmlData.LoadXml fills Path and Suffix through
 * DataNode.LoadProperty in its first pass. Platform's localized fields come in the second pass and
 * use GetID() as their translation owner key, so the two passes must keep that order. Platform's
 * product, featured-demo and main-content fields are not read from XML and are set through
 * internal setters.
 */
using System;
using System.Collections.Generic;
using System.Xml;
using System.Xml.Serialization;
using System.ComponentModel;
using System.IO;
using DevExpress.DemoData.Helpers;

namespace DevExpress.DemoData.DataClasses {
    public abstract class DataNode : XmlData {
        string path;
        string suffix;

        /// <summary>
        /// Takes the id up to, but not including, its first dot, so "Grid.Demo.A" gives "Grid"; an
        /// id with no dot is returned whole.
        /// </summary>
        public static string GetPath(string id) {
            int index = id.IndexOf('.');
            if (index >= 0) return id.Remove(index);
            return id;
        }
        /// <summary>
        /// Keeps the first dot and everything after it, so "Grid.Demo.A" gives ".Demo.A" and
        /// GetID(GetPath(id), GetSuffix(id)) rebuilds the id; with no dot the suffix is empty.
        /// </summary>
        public static string GetSuffix(string id) {
            int index = id.IndexOf('.');
            if (index >= 0) return id.Substring(index);
            return string.Empty;
        }
        public static string GetID(string path, string suffix) {
            return path + suffix;
        }

        /// <summary>
        /// Suffix starts empty so GetID on a node whose XML has no Suffix yields just the Path.
        /// </summary>
        public DataNode() {
            Suffix = string.Empty;
        }

        [XmlAttribute]
        public string Path { get { return path; } set { path = value; } }
        [XmlAttribute, DefaultValue("")]
        public string Suffix { get { return suffix; } set { suffix = value; } }

        public string GetID() {
            return GetID(Path, Suffix);
        }

        /// <summary>
        /// Adds the element name DataNode to the names the base accepts (XmlData).
        /// </summary>
        protected override bool IsValidXml(XmlNode xml) {
            if (base.IsValidXml(xml)) return true;
            return GetName(xml) == "DataNode";
        }

        /// <summary>
        /// Called for attributes first and then child elements, so Path and Suffix may come either
        /// way, and a child element overwrites an attribute of the same name.
        /// </summary>
        protected override void LoadProperty(XmlNode node) {
            base.LoadProperty(node);
            if (GetName(node) == "Path") {
                this.Path = LoadString(node);
            } else if (GetName(node) == "Suffix") {
                this.Suffix = LoadString(node);
            }
        }
    }

    /// <summary>
    /// Unset strings and localized fields start empty rather than null, except Link, which stays
    /// null when the XML has no Link.
    /// </summary>
    public sealed class Platform : DataNode {
        public Platform() {
            Products = new List<string>();
            Name = string.Empty;
            ShortName = string.Empty;
            DemoLauncherPath = string.Empty;
            DemoLauncherOnlineLink = string.Empty;
            Title = LString.Empty;
            Label = LString.Empty;
            ProductsListTitle = LString.Empty;
            ProductsListSubtitle = LString.Empty;
            LicenseInfo = 0;
            DemoLauncherRequiredSoftware = new List<string>();
        }

        public long LicenseInfo { get; set; }
        public string Link { get; set; }
        public string ShortName { get; set; }
        public string Name { get; set; }
        public LString Title { get; set; }
        public LString Label { get; set; }
        public LString ProductsListTitle { get; set; }
        public LString ProductsListSubtitle { get; set; }
        /// <summary>
        /// Stays true when the XML has no ShowGroupTitle.
        /// </summary>
        bool showGroupTitle = true;
        public bool ShowGroupTitle { get { return showGroupTitle; } set { showGroupTitle = value; } }
        public string DemoLauncherPath { get; set; }
        public string DemoLauncherOnlineLink { get; set; }
        public List<string> DemoLauncherRequiredSoftware { get; set; }
        public List<string> Products { get; set; }
        /// <summary>
        /// Not filled by LoadXml; it stays null until other code calls SetProducts, and the same
        /// holds for featuredDemos and mainContent.
        /// </summary>
        List<Product> productsList;
        internal List<Product> GetProducts() {
            return productsList;
        }
        internal void SetProducts(List<Product> value) {
            productsList = value;
        }
        List<Demo> featuredDemos;
        internal List<Demo> GetFeaturedDemos() {
            return featuredDemos;
        }
        internal void SetFeaturedDemos(List<Demo> value) {
            featuredDemos = value;
        }
        string mainContent;
        internal string GetMainContent() {
            return mainContent;
        }
        internal void SetMainContent(string value) {
            mainContent = value;
        }

        /// <summary>
        /// Returns null when IsValidXml rejects the element name; values that fail to parse throw
        /// from LoadXml instead.
        /// </summary>
        public static Platform LoadPlatform(XmlNode xml) {
            Platform result = new Platform();
            if (!result.LoadXml(xml)) return null;
            return result;
        }

        protected override bool IsValidXml(XmlNode xml) {
            if (base.IsValidXml(xml)) return true;
            return GetName(xml) == "Platform";
        }
        /// <summary>
        /// Runs in LoadXml's first pass, and the base call lets DataNode pick up Path and Suffix.
        /// LicenseInfo and ShowGroupTitle use Int64.Parse and Boolean.Parse, which throw on
        /// malformed text.
        /// </summary>
        protected override void LoadProperty(XmlNode node) {
            base.LoadProperty(node);
            if (GetName(node) == "LicenseInfo") {
                this.LicenseInfo = LoadLong(node);
                return;
            }
            if (GetName(node) == "Link") {
                this.Link = LoadString(node);
                return;
            }
            if (GetName(node) == "Name") {
                this.Name = LoadString(node);
                return;
            }
            if (GetName(node) == "ShortName") {
                this.ShortName = LoadString(node);
                return;
            }
            if (GetName(node) == "ShowGroupTitle") {
                this.ShowGroupTitle = LoadBool(node);
                return;
            }
            // Each child's text becomes one entry, and the loaded list replaces the empty default
            // rather than extending it.
            if (GetName(node) == "Products") {
                this.Products = LoadList(node, LoadString);
                return;
            }
            if (GetName(node) == "DemoLauncherPath") {
                this.DemoLauncherPath = LoadString(node);
                return;
            }
            if (GetName(node) == "DemoLauncherOnlineLink") {
                this.DemoLauncherOnlineLink = LoadString(node);
                return;
            }
            if (GetName(node) == "DemoLauncherRequiredSoftware") {
                this.DemoLauncherRequiredSoftware = LoadList(node, LoadString);
                return;
            }
        }
        /// <summary>
        /// Runs after every LoadProperty call, so GetID() already reflects the loaded Path and
        /// Suffix and serves as the translation owner; Path "Win" with an empty Suffix looks up
        /// "Win+Title".
        /// </summary>
        protected override void LoadLProperty(XmlNode node) {
            base.LoadLProperty(node);
            if (GetName(node) == "Title") {
                this.Title = LoadLString(node, this.GetID());
            }
            if (GetName(node) == "Label") {
                this.Label = LoadLString(node, this.GetID());
            }
            if (GetName(node) == "ProductsListSubtitle") {
                this.ProductsListSubtitle = LoadLString(node, this.GetID());
                return;
            }
            if (GetName(node) == "ProductsListTitle") {
                this.ProductsListTitle = LoadLString(node, this.GetID());
                return;
            }
        }
    }
}
