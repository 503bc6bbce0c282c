using System;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using DevExpress.DemoData.DataClasses;
using Microsoft.Win32;

namespace DevExpress.DemoData.Helpers {
    /// <summary>Reads the registry for the prerequisite rules; a missing key or value gives false or null.</summary>
    public abstract class RegistryViewerBase {
        public abstract bool IsKeyExists(RegistryHive hive, string key);
        public abstract string[] GetMultiSzValue(RegistryHive hive, string key, string name);
        public abstract string[] GetSubKeyNames(RegistryHive hive, string key);
    }
    public sealed class RegistryViewer : RegistryViewerBase {
        public static readonly RegistryViewer Current = new RegistryViewer();
        static T Read<T>(RegistryHive hive, string key, Func<RegistryKey, T> read) where T : class {
            try {
                using(RegistryKey baseKey = RegistryKey.OpenBaseKey(hive, RegistryView.Default))
                using(RegistryKey subKey = baseKey.OpenSubKey(key))
                    return subKey == null ? null : read(subKey);
            } catch(Exception e) when(e is System.Security.SecurityException || e is UnauthorizedAccessException || e is IOException) {
                return null;
            }
        }
        public override bool IsKeyExists(RegistryHive hive, string key) { return Read(hive, key, k => k) != null; }
        public override string[] GetMultiSzValue(RegistryHive hive, string key, string name) { return Read(hive, key, k => k.GetValue(name) as string[]); }
        public override string[] GetSubKeyNames(RegistryHive hive, string key) { return Read(hive, key, k => k.GetSubKeyNames()); }
    }

    public static class AssemblyHelper {
        /// <summary>Joins two parts of a registry key path with one backslash.</summary>
        public static string CombineUri(string first, string second) {
            return first.TrimEnd('\\', '/') + "\\" + second.TrimStart('\\', '/');
        }
    }

    public static class DbEngineDetector {
        const string SqlServerKey = @"Software\Microsoft\Microsoft SQL Server";
        public static bool IsSqlExpressInstalled {
            get {
                string[] instances = SoftwareCheckRule.Registry.GetMultiSzValue(RegistryHive.LocalMachine, SqlServerKey, "InstalledInstances");
                return instances != null && instances.Contains("SQLEXPRESS", StringComparer.OrdinalIgnoreCase);
            }
        }
        /// <summary>The highest installed LocalDB version, or null when there is none.</summary>
        public static string LocalDbVersion {
            get {
                string[] versions = SoftwareCheckRule.Registry.GetSubKeyNames(RegistryHive.LocalMachine, SqlServerKey + @" Local DB\Installed Versions");
                Version v;
                return versions == null ? null : versions.OrderBy(s => Version.TryParse(s, out v) ? v : new Version()).LastOrDefault();
            }
        }
    }

    public static class SqlConnectionHelper {
        public static bool CheckSQLExpressConnection() {
            try {
                using(SqlConnection connection = new SqlConnection(@"Data Source=.\SQLEXPRESS;Integrated Security=True;Connect Timeout=2")) {
                    connection.Open();
                    return true;
                }
            } catch(Exception) {
                return false;
            }
        }
    }

    public static class BrowserHelper {
        /// <summary>The online demo root of the platform with that short name, or null.</summary>
        public static string GetRootUrl(string platformShortName) {
            Platform platform = Loader.Platforms.FirstOrDefault(p => p.ShortName == platformShortName);
            return platform == null ? null : platform.DemoLauncherOnlineLink;
        }
    }
}
namespace DevExpress.DemoData.Core {
    public static class WebDevServerHelper {
        public static bool WebDevWebServerInstalled() {
            return File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles), @"microsoft shared\DevServer\10.0\WebDev.WebServer40.exe"));
        }
        public static bool IISExpressInstalled() {
            return DevExpress.DemoData.DataClasses.SoftwareCheckRule.Registry.IsKeyExists(RegistryHive.LocalMachine, @"Software\Microsoft\IISExpress");
        }
    }
}
