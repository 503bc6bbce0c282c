Partial Class RibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ToolButton013 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton022 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton033 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents MenuGroup01 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolButton04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton063 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton082 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton092 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barLuongVp11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barLuongKhac As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolButton123 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton13 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton14 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton15 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barLuongKhac05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton173 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton193 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton20 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton213 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton232 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton24 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton26 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton272 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barPhanQuyen11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barLargeButtonItem4 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents SharedControlsTab As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ulvDanhMuc As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents TabPage02 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage03 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage04 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage05 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ListView02 As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents ListView03 As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents ListView04 As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents ListView05 As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents ToolButton313 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolButton322 As DevExpress.XtraBars.BarLargeButtonItem
End Class
