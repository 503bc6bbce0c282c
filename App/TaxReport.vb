''' <summary>
''' A DevExpress report that declares page header, detail, page footer and margin bands plus one
''' label, but none of these fields is created or added to the report's bands.
''' </summary>
Public Class TaxReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private DetailBand As DevExpress.XtraReports.UI.DetailBand
    Private PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Private PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand

    Friend WithEvents ReportTopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents ReportDetail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents ReportBottomMargin As DevExpress.XtraReports.UI.BottomMarginBand

    Private XrLabel1 As DevExpress.XtraReports.UI.XRLabel
End Class
