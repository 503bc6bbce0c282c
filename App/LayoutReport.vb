''' <summary>
''' Declares a sealed DevExpress report type that exposes its detail, page header, page footer,
''' report header and margin bands as public fields.
''' </summary>
Public NotInheritable Class LayoutReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public DetailArea As DevExpress.XtraReports.UI.DetailBand
    Public PageHeaderArea As DevExpress.XtraReports.UI.PageHeaderBand
    Public PageFooterArea As DevExpress.XtraReports.UI.PageFooterBand
    ''' <summary>
    ''' Fields declared WithEvents let methods handle these bands' events through Handles clauses.
    ''' </summary>
    Public WithEvents TopMarginSection As DevExpress.XtraReports.UI.TopMarginBand
    Public WithEvents DetailSection As DevExpress.XtraReports.UI.DetailBand
    Public WithEvents BottomMarginSection As DevExpress.XtraReports.UI.BottomMarginBand
    Public WithEvents ReportHeaderSection As DevExpress.XtraReports.UI.ReportHeaderBand
End Class
