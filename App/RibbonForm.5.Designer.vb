Partial Class RibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ButtonItem01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem08 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubMenu02 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem34 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem35 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem36 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem37 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem38 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonItem39 As DevExpress.XtraBars.BarButtonItem
End Class
