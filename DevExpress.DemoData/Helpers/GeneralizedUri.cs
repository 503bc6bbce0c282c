using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text;
using System.Text.RegularExpressions;

namespace DevExpress.DemoData.Helpers {
    /// <summary>
    /// Names a data file embedded in an assembly: "res:Assembly/Path", the path being the file's
    /// path under the data folder (see the .csproj).
    /// </summary>
    public static class ResourceUri {
        public const string Scheme = "res:";
        public static string GetUriString(Assembly assembly, string path, bool absolute) {
            string name = assembly.GetName().Name + "/" + path.Replace('\\', '/');
            return absolute ? Scheme + name : name;
        }
    }

    public sealed class GeneralizedUri {
        readonly Assembly assembly;
        readonly string path;
        GeneralizedUri(string uriString, Assembly assembly, string path) { Uri = new Uri(uriString, UriKind.RelativeOrAbsolute); this.assembly = assembly; this.path = path; }
        public static GeneralizedUri GetUri(string uriString) {
            string rest = uriString.StartsWith(ResourceUri.Scheme) ? uriString.Substring(ResourceUri.Scheme.Length) : uriString;
            int slash = rest.IndexOf('/');
            string name = rest.Remove(slash);
            Assembly assembly = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(a => a.GetName().Name == name) ?? Assembly.Load(name);
            return new GeneralizedUri(uriString, assembly, rest.Substring(slash + 1));
        }
        public Uri Uri { get; private set; }
        /// <summary>A new stream on each read; null when the assembly holds no such file.</summary>
        public Stream Stream {
            get {
                string name = assembly.GetManifestResourceNames().FirstOrDefault(n => n.Replace('\\', '/') == path);
                return name == null ? null : assembly.GetManifestResourceStream(name);
            }
        }
    }

    public abstract class ObjectFromGeneralizedUriCreator<T> where T : class {
        protected abstract bool CanCreateFromUri { get; }
        protected abstract bool CanCreateFromStream { get; }
        protected abstract T CreateFromUri(Uri uri, object param);
        protected abstract T CreateFromStream(Stream stream, object param);
        public T Create(GeneralizedUri uri, object param) {
            if(CanCreateFromUri)
                return CreateFromUri(uri.Uri, param);
            return CanCreateFromStream ? CreateFromStream(uri.Stream, param) : null;
        }
    }

    public static class StreamHelper {
        /// <summary>Reads the rest of the stream as text, leaving it open; null for no stream.</summary>
        public static string ReadToEndNoClose(Stream stream) {
            if(stream == null)
                return null;
            using(StreamReader reader = new StreamReader(stream, Encoding.UTF8, true, 4096, true))
                return reader.ReadToEnd();
        }
    }

    public static class XmlPreprocessor {
        static readonly Regex bareAmpersand = new Regex(@"&(?!(?:amp|lt|gt|quot|apos|#\d+|#x[0-9a-fA-F]+);)");
        /// <summary>Escapes each '&amp;' that does not start an entity, as hand-written data has them.</summary>
        public static string FixAmpersands(Stream stream) {
            return bareAmpersand.Replace(StreamHelper.ReadToEndNoClose(stream), "&amp;");
        }
    }
}
