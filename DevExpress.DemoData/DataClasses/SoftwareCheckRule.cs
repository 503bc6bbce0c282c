/*
 * Concrete flag check rules, plus a shared base for the registry-based ones. Each rule's CheckCore
 * returns null when its condition holds and its Message when it does not, leaving caching and
 * formatting to FlagCheckRule.Check. The registry rules read keys under the LocalMachine hive
 * through one static RegistryViewerBase shared by all of them, which SetRegistry can replace. The
 * other rules query helpers for the OS version, installed products, SQL Server and web servers.
 * Each class has a static loader that returns null when LoadXml fails, and each matches its own
 * element name in IsValidXml.
 */
using Microsoft.Win32;
using System;
using System.Xml;
using DevExpress.DemoData.Helpers;
using DevExpress.DemoData.Utils;

namespace DevExpress.DemoData.DataClasses {
    public abstract class SoftwareCheckRule : FlagCheckRule {
        #region registry helper
        /// <summary>
        /// Runs once before the type is first used, so Registry holds RegistryViewer.Current until
        /// SetRegistry swaps it.
        /// </summary>
        static SoftwareCheckRule() {
            Registry = RegistryViewer.Current;
        }
        public static RegistryViewerBase Registry { get; private set; }
        /// <summary>
        /// Because Registry is static, a replacement applies to every registry-based rule,
        /// including instances created earlier. Rules that already cached a result in Check keep
        /// that result.
        /// </summary>
        public static void SetRegistry(RegistryViewerBase registry) {
            Registry = registry;
        }
        #endregion registry helper
        protected const string SoftfareKey = "Software";
        public SoftwareCheckRule() {
            Message = LString.Empty;
        }
        public LString Message { get; set; }
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml)) return true;
            return XmlData.GetName(xml) == "SoftwareCheckRule";
        }
        /// <summary>
        /// The localized Message is loaded with FlagID as the second argument; other elements pass
        /// through to the base loaders.
        /// </summary>
        protected override void LoadLProperty(XmlNode node) {
            base.LoadLProperty(node);
            if(XmlData.GetName(node) == "Message") {
                Message = LoadLString(node, FlagID);
                return;
            }
        }
    }
    public sealed class SoftwareKeyExistsRule : SoftwareCheckRule {
        public String Key { get; set; }
        /// <summary>
        /// Combines the configured Key with SoftfareKey and looks the result up under the
        /// LocalMachine hive; if the key exists, the rule passes.
        /// </summary>
        protected override LString CheckCore() {
            bool result = Registry.IsKeyExists(RegistryHive.LocalMachine, AssemblyHelper.CombineUri(SoftfareKey, Key));
            if(result) return null;
            return Message;
        }
        public static SoftwareKeyExistsRule LoadSoftwareKeyExistsRule(XmlNode xml) {
            SoftwareKeyExistsRule result = new SoftwareKeyExistsRule();
            if(!result.LoadXml(xml)) return null;
            return result;
        }
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml)) return true;
            return XmlData.GetName(xml) == "SoftwareKeyExistsRule";
        }
        protected override void LoadProperty(XmlNode node) {
            base.LoadProperty(node);
            if(XmlData.GetName(node) == "Key") {
                Key = XmlData.LoadString(node);
                return;
            }
        }
    }
    public sealed class SqlExpressInstalledRule : SoftwareCheckRule {
        protected override LString CheckCore() {
            // Passes if SQL Express is detected or any LocalDB version is reported (a non-null
            // LocalDbVersion). The rule fails only when both are missing.
            if(DbEngineDetector.IsSqlExpressInstalled || DbEngineDetector.LocalDbVersion != null) {
                return null;
            }
            return Message;
        }
        public static SqlExpressInstalledRule LoadSqlExpressInstalledRule(XmlNode xml) {
            SqlExpressInstalledRule result = new SqlExpressInstalledRule();
            if(!result.LoadXml(xml)) return null;
            return result;
        }
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml)) return true;
            return XmlData.GetName(xml) == "SqlExpressInstalledRule";
        }
    }
	public sealed class MvcInstalledRule : SoftwareCheckRule {
		public String Key { get; set; }
		/// <summary>
		/// Reading false here makes Check call CheckCore on every call, so this rule caches neither
		/// a pass nor a failure.
		/// </summary>
		protected override bool ResultInited { get { return false; } }
		protected override LString CheckCore() {
			// Key is a composite format string whose {0} receives 3 and then 4. A Key of "X{0}" is
			// tried as "X3" and then as "X4", and if either key exists the rule passes.
			string key1 = string.Format(Key, 3);
			string key2 = string.Format(Key, 4);
			bool result = Registry.IsKeyExists(RegistryHive.LocalMachine, AssemblyHelper.CombineUri(SoftfareKey, key1));
			if(result) return null;
			result = Registry.IsKeyExists(RegistryHive.LocalMachine, AssemblyHelper.CombineUri(SoftfareKey, key2));
			if(result) return null;
			return Message;
		}
		public static MvcInstalledRule LoadMvcInstalledRule(XmlNode xml) {
			MvcInstalledRule result = new MvcInstalledRule();
			if(!result.LoadXml(xml)) return null;
			return result;
		}
		protected override bool IsValidXml(XmlNode xml) {
			if(base.IsValidXml(xml)) return true;
			return XmlData.GetName(xml) == "MvcInstalledRule";
		}
		protected override void LoadProperty(XmlNode node) {
			base.LoadProperty(node);
			if(XmlData.GetName(node) == "Key") {
				Key = XmlData.LoadString(node);
				return;
			}
		}
	}
    public sealed class SoftwareMultiSzContainsRule : SoftwareCheckRule {
        public String Key { get; set; }
        public String Name { get; set; }
        public String Value { get; set; }
        protected override LString CheckCore() {
            // Reads the multi-string value Name under the combined key. A missing value (null
            // array) or an empty array fails. Otherwise the rule passes when any entry equals
            // Value exactly, using an ordinal, case-sensitive comparison.
            string[] arr = Registry.GetMultiSzValue(RegistryHive.LocalMachine, AssemblyHelper.CombineUri(SoftfareKey, Key), Name);
            if(arr == null) return Message;
            foreach(var item in arr) {
                if(item == Value)
                    return null;
            }
            return Message;
        }
        public static SoftwareMultiSzContainsRule LoadSoftwareMultiSzContainsRule(XmlNode xml) {
            SoftwareMultiSzContainsRule result = new SoftwareMultiSzContainsRule();
            if(!result.LoadXml(xml)) return null;
            return result;
        }
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml)) return true;
            return XmlData.GetName(xml) == "SoftwareMultiSzContainsRule";
        }
        protected override void LoadProperty(XmlNode node) {
            base.LoadProperty(node);
            if(XmlData.GetName(node) == "Key") {
                Key = XmlData.LoadString(node);
                return;
            }
            if(XmlData.GetName(node) == "Name") {
                Name = XmlData.LoadString(node);
                return;
            }
            if(XmlData.GetName(node) == "Value") {
                Value = XmlData.LoadString(node);
                return;
            }
        }
    }
    public sealed class WinFormsInstalledRule : FlagCheckRule {
        /// <summary>
        /// Unlike the registry rules, Message has no constructor default and stays null until a
        /// Message element is loaded. Check treats a null format as a pass.
        /// </summary>
        public LString Message { get; set; }

        protected override LString CheckCore() {
            // Passes when Linker reports the product named "Windows Forms" as installed.
            if(Linker.IsProductInstalled("Windows Forms")) return null;
            return Message;
        }
        public static WinFormsInstalledRule LoadWinFormsInstalledRule(XmlNode xml) {
            WinFormsInstalledRule result = new WinFormsInstalledRule();
            if(!result.LoadXml(xml))
                return null;
            return result;
        }
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml))
                return true;
            return XmlData.GetName(xml) == "WinFormsInstalledRule";
        }
        protected override void LoadLProperty(XmlNode node) {
            base.LoadLProperty(node);
            if(XmlData.GetName(node) == "Message")
                Message = LoadLString(node, FlagID);
        }
    }
    public sealed class WindowsVersionCheckRule : FlagCheckRule {

        /// <summary>
        /// Major and Minor default to 0 and Message to null when their elements are absent. With
        /// Major 0, any OS version passes.
        /// </summary>
        public LString Message { get; set; }
        public int Major { get; set; }
        public int Minor { get; set; }

        /// <summary>
        /// Compares the running OS version with Major.Minor. A higher major passes and a lower
        /// major fails; with equal majors, the minor must be at least Minor. With Major 6 and Minor
        /// 1, versions 6.2 and 10.0 pass, while 6.0 and 5.1 fail.
        /// </summary>
        protected override LString CheckCore() {
            if(Environment.OSVersion.Version.Major > Major)
                return null;
            if(Environment.OSVersion.Version.Major < Major)
                return Message;
            if(Environment.OSVersion.Version.Minor < Minor)
                return Message;
            return null;
        }
        public static WindowsVersionCheckRule LoadWindowsVersionCheckRule(XmlNode xml) {
            WindowsVersionCheckRule result = new WindowsVersionCheckRule();
            if(!result.LoadXml(xml))
                return null;
            return result;
        }
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml))
                return true;
            return XmlData.GetName(xml) == "WindowsVersionCheckRule";
        }
        protected override void LoadProperty(XmlNode node) {
            base.LoadProperty(node);
            if(XmlData.GetName(node) == "Major") {
                Major = XmlData.LoadInt(node);
                return;
            }
            if(XmlData.GetName(node) == "Minor") {
                Minor = XmlData.LoadInt(node);
                return;
            }
        }
        protected override void LoadLProperty(XmlNode node) {
            base.LoadLProperty(node);
            if(XmlData.GetName(node) == "Message")
                Message = LoadLString(node, FlagID);
        }
    }

    public sealed class SqlExpressIsRunningRule : FlagCheckRule {
        public SqlExpressIsRunningRule() {
            Message = LString.Empty;
        }
        public LString Message { get; set; }
        /// <summary>
        /// Returning false means a failed connection is not cached. Check retries CheckCore on
        /// later calls until a connection succeeds, after which the pass is cached.
        /// </summary>
        protected override bool SaveFailedCheckResult { get { return false; } }
        protected override LString CheckCore() {
            // Fails whenever SqlConnectionHelper cannot connect to SQL Express.
            if(!SqlConnectionHelper.CheckSQLExpressConnection())
                return Message;
            return null;
        }
        public static SqlExpressIsRunningRule LoadSqlExpressIsRunningRule(XmlNode xml) {
            SqlExpressIsRunningRule result = new SqlExpressIsRunningRule();
            if(!result.LoadXml(xml))
                return null;
            return result;
        }
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml))
                return true;
            return XmlData.GetName(xml) == "SqlExpressIsRunningRule";
        }
        protected override void LoadLProperty(XmlNode node) {
            base.LoadLProperty(node);
            if(XmlData.GetName(node) == "Message")
                Message = LoadLString(node, FlagID);
        }
    }

    public sealed class DeveloperServerInstalledRule : FlagCheckRule {
        public DeveloperServerInstalledRule() {
            Message = LString.Empty;
        }

        public LString Message { get; set; }
        protected override LString CheckCore() {
            // Fails only when neither the WebDev web server nor IIS Express is installed; either
            // one is enough to pass.
            if(!Core.WebDevServerHelper.WebDevWebServerInstalled() && !Core.WebDevServerHelper.IISExpressInstalled())
                return Message;
            return null;
        }
        public static DeveloperServerInstalledRule LoadDeveloperServerInstalledRule(XmlNode xml) {
            DeveloperServerInstalledRule result = new DeveloperServerInstalledRule();
            if(!result.LoadXml(xml))
                return null;
            return result;
        }
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml))
                return true;
            return XmlData.GetName(xml) == "DeveloperServerInstalledRule";
        }
        protected override void LoadLProperty(XmlNode node) {
            base.LoadLProperty(node);
            if(XmlData.GetName(node) == "Message")
                Message = LoadLString(node, FlagID);
        }
    }
}
