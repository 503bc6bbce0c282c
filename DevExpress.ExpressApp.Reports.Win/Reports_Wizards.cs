/*
 * Declares what a new-report wizard hands back to its caller: the report name, data type, standard
 * or label layout, the created report and the record that stores it.
 */
using System;
using System.ComponentModel;
using DevExpress.ExpressApp.Reports;
using DevExpress.Persistent.Base.General;
namespace DevExpress.ExpressApp.Reports.Win {
    public interface INewXafReportWizardParameters {
        string ReportName { get; }
        Type DataType { get; }
        ReportType ReportType { get; }
        XafReport Report { get; }
        IReportData ReportData { get; }
        [Obsolete("Pass 'ReportData' to constructor instead."), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        void AssignTo(IReportData reportData);
    }
    /// <summary>
    /// Chooses between an ordinary report layout and a label layout.
    /// </summary>
    public enum ReportType {
        Standard,
        Label
    }
}
