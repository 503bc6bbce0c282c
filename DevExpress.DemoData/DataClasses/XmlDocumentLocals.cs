/*
 * Ties each parsed default-language document to the factory that opens its translations. Get
 * parses the default stream and registers the document in a static table. GetDocumentLocals finds
 * the entry from a node's owner document during loading, and Dispose removes it. GetLocal loads
 * one language's dictionary at a time.
 */
using System;
using System.Collections.Generic;
using System.Xml;
using System.Xml.Serialization;
using System.IO;
using DevExpress.DemoData.Helpers;

namespace DevExpress.DemoData.DataClasses {
    public class XmlDocumentLocals : IDisposable {
        static Dictionary<XmlDocument, XmlDocumentLocals> allDocuments = new Dictionary<XmlDocument, XmlDocumentLocals>();

        public static XmlDocumentLocals Get(Func<Language?, Stream> getStream) {
            // A null language asks for the default stream; when that stream is null, no document
            // is created.
            Stream stream = getStream(null);
            if (stream == null)
                return null;
            else
                return new XmlDocumentLocals(stream, getStream);
        }

        readonly Func<Language?, Stream> getStream;
        /// <summary>
        /// Null at first, so the first GetLocal call always loads. A different language replaces
        /// the cache, and a missing stream caches null, so that language is not reopened until
        /// another one has been requested.
        /// </summary>
        Language? cachedLanguage;
        XmlDictionary cachedDictionary;

        XmlDocumentLocals(Stream stream, Func<Language?, Stream> getStream) {
            this.getStream = getStream;
            lock (allDocuments) {
                this.Document = XmlData.LoadXmlDocument(stream);
                allDocuments.Add(this.Document, this);
            }
        }
        public void Dispose() {
            lock (allDocuments) {
                allDocuments.Remove(this.Document);
                this.Document = null;
            }

        }
        public static XmlDocumentLocals GetDocumentLocals(XmlDocument document) {
            XmlDocumentLocals result;
            if (!allDocuments.TryGetValue(document, out result))
                return null;
            return result;
        }
        public XmlDocument Document { get; private set; }

        public XmlDictionary GetLocal(Language language) {
            lock (this) {
                if (this.cachedLanguage != language) {
                    Stream stream = this.getStream(language);
                    this.cachedDictionary = stream == null ? null : new XmlDictionary(XmlData.LoadXmlDocument(stream));
                    this.cachedLanguage = language;
                }
                return this.cachedDictionary;
            }
        }
    }
}
