/*
 * Base for rules that test a machine condition and turn a failure into an error message. A
 * subclass supplies CheckCore, which returns null when the condition holds or a message format
 * when it fails. Check runs CheckCore, caches the outcome per instance, and wraps a failure format
 * into an ErrorMessageInfo carrying the rule's Kind. The static factory picks the concrete rule
 * from the node's type name.
 */
using DevExpress.DemoData.Utils;
using System;
using System.Xml;
using DevExpress.DemoData.Helpers;
using Microsoft.Win32;

namespace DevExpress.DemoData.DataClasses {
    public abstract class FlagCheckRule : XmlData {
        protected abstract LString CheckCore();
        protected virtual bool ResultInited { get; private set; }

        private LString resultFormat;

        public FlagCheckRule() {
            Kind = ErrorMessageInfoKind.Error;
            ResultInited = false;
        }
        public String FlagID { get; set; }
        public ErrorMessageInfoKind Kind { get; set; }
        /// <summary>
        /// A passed check (null format) is cached for good. A failed one is cached only while
        /// SaveFailedCheckResult is true, so a rule that returns false there re-runs CheckCore on
        /// each call until it passes. The cached format is filled with this call's parameters, so
        /// later calls can produce different text from the same cached result.
        /// </summary>
        public ErrorMessageInfo Check(params string[] parameters) {
            if(!ResultInited) {
                LString format = CheckCore();
                resultFormat = format;
                if(resultFormat == null || SaveFailedCheckResult)
                    ResultInited = true;
            }
            if(resultFormat != null) return new ErrorMessageInfo { Text = LString.Format(resultFormat, parameters), Kind = Kind };
            return null;
        }

        protected virtual bool SaveFailedCheckResult { get { return true; } }
        /// <summary>
        /// Unknown type names yield null.
        /// </summary>
        public static FlagCheckRule LoadFlagCheckRule(XmlNode xml) {
            string className = XmlData.GetType(xml);
            if(className == "SoftwareKeyExistsRule") return SoftwareKeyExistsRule.LoadSoftwareKeyExistsRule(xml);
            if(className == "SoftwareMultiSzContainsRule") return SoftwareMultiSzContainsRule.LoadSoftwareMultiSzContainsRule(xml);
            if(className == "SqlExpressIsRunningRule") return SqlExpressIsRunningRule.LoadSqlExpressIsRunningRule(xml);
            if(className == "DeveloperServerInstalledRule") return DeveloperServerInstalledRule.LoadDeveloperServerInstalledRule(xml);
            if(className == "WindowsVersionCheckRule") return WindowsVersionCheckRule.LoadWindowsVersionCheckRule(xml);
            if(className == "WinFormsInstalledRule") return WinFormsInstalledRule.LoadWinFormsInstalledRule(xml);
            if(className == "SqlExpressInstalledRule")
                return SqlExpressInstalledRule.LoadSqlExpressInstalledRule(xml);
            if (className == "MvcInstalledRule")
                return MvcInstalledRule.LoadMvcInstalledRule(xml);
            return null;
        }
        protected override bool IsValidXml(XmlNode xml) {
            if(base.IsValidXml(xml)) return true;
            return XmlData.GetName(xml) == "FlagCheckRule";
        }
        protected override void LoadProperty(XmlNode node) {
            base.LoadProperty(node);
            if(XmlData.GetName(node) == "FlagID") {
                FlagID = XmlData.LoadString(node);
                return;
            }
            if(XmlData.GetName(node) == "Kind") {
                Kind = XmlData.LoadEnum<ErrorMessageInfoKind>(node);
                return;
            }
        }
    }
}
