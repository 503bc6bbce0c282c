/*
 * Flattens a translation document into a lookup table keyed by owner path and field name.
 * XmlDocumentLocals builds it, and XmlData reads it when a non-default language is requested.
 */
using System.Collections.Generic;
using System.Xml;
using System.Xml.Serialization;
using System.IO;
using DevExpress.DemoData.Helpers;

namespace DevExpress.DemoData.DataClasses {
    public class XmlDictionary {
        Dictionary<string, string> items = new Dictionary<string, string>();

        public XmlDictionary(XmlDocument document) {
            XmlNode node = XmlData.GetLastChild(document);
            if (XmlData.HasChildNodes(node)) {
                foreach (XmlNode child in XmlData.GetChildNodes(node)) {
                    // Each entry of the root takes its Path attribute, or an empty path when there
                    // is none. Every other attribute and child becomes the key path+"+"+name, so
                    // <E Path="Win" Title="…"/> gives "Win+Title". A repeated key throws from
                    // Dictionary.Add.
                    string path = string.Empty;
                    if (XmlData.HasAttributes(child)) {
                        foreach (XmlAttribute a in XmlData.GetAttributes(child))
                            if (XmlData.GetName(a) == "Path") {
                                path = XmlData.GetInnerText(a);
                                break;
                            }
                        foreach (XmlAttribute a in XmlData.GetAttributes(child))
                            if (XmlData.GetName(a) != "Path")
                                items.Add(path + "+" + XmlData.GetName(a), XmlData.GetInnerText(a));
                    }
                    if (XmlData.HasChildNodes(child)) {
                        foreach (XmlNode n in XmlData.GetChildNodes(child))
                            items.Add(path + "+" + XmlData.GetName(n), XmlData.GetInnerText(n));
                    }
                }
            }
        }
        /// <summary>
        /// Null means no entry, and callers then fall back to the default text.
        /// </summary>
        public string GetItem(string owner, string field) {
            string result;
            if (!items.TryGetValue(owner + "+" + field, out result)) return null;
            return result;
        }
    }
}
