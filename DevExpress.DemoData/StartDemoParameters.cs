/*
 * Holds the settings for starting a demo module. Setting ModuleName can also set ParamString, and
 * GetSoftwareError defaults to a delegate that returns null, so callers can invoke it without
 * checking it first.
 */
using DevExpress.DemoData.Helpers;
using System;
using System.Collections.Generic;
namespace DevExpress.DemoData
{
    public class StartDemoParameters
    {
        #region static
        static Func<List<ErrorMessageInfo>> gs;
        #endregion
        public StartDemoParameters()
        {
            GetSoftwareError = () => null;
        }
        string moduleName;
        public string ModuleName {
            get
            {
                return moduleName;
            }
            set
            {
                moduleName = value;
                // This is a substring test, so a full path ending in GridMainDemo.exe also gets
                // "-demo". Other names leave ParamString unchanged, and a null value throws here.
                if (moduleName.Contains("GridMainDemo.exe") || moduleName.Contains("ReportMainDemo.exe") || moduleName.Contains("PrintingMainDemo.exe"))
                    ParamString = "-demo";
            }
        }
        public string ParamString { get; set; }
        public Func<List<ErrorMessageInfo>> GetSoftwareError { get; set; }
        public bool Lock { get; set; }
        public byte bInfo { get; set; }
        public string sInfo { get; set; }
    }
    public class ErrorMessageInfo
    {
        public LString Text { get; set; }
        public ErrorMessageInfoKind Kind { get; set; }
    }
}
